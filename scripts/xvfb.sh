#!/bin/bash
# Sourced: starts Xvfb on a free display when no display is set.
if [ -z "$DISPLAY" ]; then
  xvfb_fd=$(mktemp)
  Xvfb -displayfd 3 -screen 0 1280x1024x24 3>"$xvfb_fd" >/dev/null 2>&1 &
  for i in $(seq 100); do [ -s "$xvfb_fd" ] && break; sleep 0.1; done
  export DISPLAY=:$(tr -d '\n' < "$xvfb_fd")
fi
export MONO_IOMAP=all
