#!/bin/bash
# Sourced: starts Xvfb on :99 when no display is set.
if [ -z "$DISPLAY" ]; then
  export DISPLAY=:99
  if [ ! -e /tmp/.X11-unix/X99 ]; then
    Xvfb :99 -screen 0 1280x1024x24 >/dev/null 2>&1 &
    sleep 2
  fi
fi
export MONO_IOMAP=all
