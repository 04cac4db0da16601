' Converts between Gregorian dates and Japanese era (和暦) dates. ToWareki formats a DateTime
' through a ja-JP culture whose calendar is set to JapaneseCalendar. ToDate and ToFormatedDate
' accept loosely typed strings (年月日 markers, dots, hyphens, space-padded fields or run-together
' digits) and rewrite them step by step into "yyyy/MM/dd" or "ggyy/MM/dd" before an exact parse.
' ToFormatedDate then renders the parsed date again, through ToWareki or a Gregorian pattern, and
' cuts it to year and month when the input had no day. Every call builds its own culture objects,
' so the methods share no state and need no call order. ToDateTest prints ToDate results for a
' fixed list of sample inputs.
Imports System.Text.RegularExpressions

Namespace Tool
''' <summary>
''' Holds only Shared methods and no fields, so nothing is kept between calls.
''' </summary>
Public Class Calendar

    ''' <summary>
    ''' 西暦の日付を和暦で表示する
    ''' </summary>
    ''' <param name="value">変換対象データ</param>
    ''' <param name="sFormat">表示形式</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function ToWareki(ByVal value As DateTime, Optional ByVal sFormat As String = "ggyy年MM月dd日") As String

        ' A CultureInfo built with New is writable, which is what lets the next line replace its
        ' calendar; the read-only instance from CultureInfo.GetCultureInfo would throw
        ' InvalidOperationException on that assignment. The True argument lets the user's own
        ' regional overrides apply when ja-JP is the current user culture.
        Dim ci As New System.Globalization.CultureInfo("ja-JP", True)
        ' With the Japanese calendar, "gg" in a pattern becomes the era name and "yy" the year
        ' within the era. With the default format, 2009-01-01 becomes "平成21年01月01日".
        ci.DateTimeFormat.Calendar = New System.Globalization.JapaneseCalendar()

        ' sFormat is any custom DateTime pattern, read with ja-JP names and the Japanese calendar.
        Return value.ToString(sFormat, ci)

    End Function

    ''' <summary>
    ''' 和暦、西暦の様々なパターンを西暦日付へ変換
    ''' </summary>
    ''' <param name="sTarget"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function ToDate(ByVal sTarget As String, Optional isWareki As Boolean = False) As Date?

        ' isWareki selects one of two pipelines. Both rewrite the text into a fixed slash form and
        ' then call TryParseExact. When the parse fails, the function falls through to the final
        ' Return Nothing. sTarget must not be Nothing, because Regex.Replace and Regex.IsMatch
        ' throw ArgumentNullException on null input.
        If isWareki = False Then

            Dim sRet As String = sTarget
            '年月日をスラッシュへ置換
            sRet = Text.RegularExpressions.Regex.Replace(sRet, "年|月", "/")
            sRet = sRet.Replace("日", "")
            sRet = sRet.Replace(".", "/")
            sRet = sRet.Replace("-", "/")
            ' Spaces become zeros so that space-aligned fields pad themselves: "2009年 1月 1日" →
            ' "2009/ 1/ 1" → "2009/01/01", and "2009 1 1" becomes "20090101". Leading and trailing
            ' spaces also turn into zeros.
            sRet = sRet.Replace(" ", "0")

            'スラッシュが無ければ設定
            If sRet.IndexOf("/") = -1 Then
                ' Only slash-less strings of exactly 8 or 6 characters are split. Any other length
                ' reaches TryParseExact unchanged.
                If sRet.Length = 8 Then
                    sRet = sRet.Substring(0, 4) + "/" + sRet.Substring(4, 2) + "/" + sRet.Substring(6, 2)
                ElseIf sRet.Length = 6 Then
                    ' Six characters are read as a four-digit year plus a one-digit month and a
                    ' one-digit day: "200911" → "2009/1/1", which is padded below to "2009/01/01".
                    sRet = sRet.Substring(0, 4) + "/" + sRet.Substring(4, 1) + "/" + sRet.Substring(5, 1)
                End If
            End If

            Dim DatePart As String() = sRet.Split("/")

            ' Padding is done only when there are exactly three parts. Any other count goes to the
            ' exact parse as it stands.
            If DatePart.Length = 3 Then
                '年が4桁でない場合は補完
                If DatePart(0).Length = 2 Then
                    ' The century is taken from the current clock year, not from a sliding window:
                    ' run in 2024, "09" becomes "2009". Years of one or three digits are left as
                    ' they are.
                    DatePart(0) = Now.Year.ToString.Substring(0, 2) & DatePart(0)
                End If
                '月が2桁未満の場合設定
                If DatePart(1).Length < 2 Then
                    ' "1" becomes "01". An empty part becomes "00", which the exact parse will not
                    ' accept as a month.
                    DatePart(1) = DatePart(1).PadLeft(2, "0")
                End If
                '日が2桁未満の場合設定
                If DatePart(2).Length < 2 Then
                    DatePart(2) = DatePart(2).PadLeft(2, "0")
                End If
                sRet = DatePart(0) & "/" & DatePart(1) & "/" & DatePart(2)
            End If

            ' The invariant format info means the "/" in the pattern matches a literal slash and
            ' the Gregorian calendar is used, whatever the current culture is.
            Dim provider As System.Globalization.DateTimeFormatInfo = System.Globalization.DateTimeFormatInfo.InvariantInfo
            Dim date1 As DateTime
            ' The parse is exact, so extra characters, a month of 13 or a day past the month's end
            ' all make it fail.
            If DateTime.TryParseExact(sRet, "yyyy/MM/dd", provider, System.Globalization.DateTimeStyles.None, date1) Then
                Return date1
            End If

        Else

            Dim sRet As String = sTarget
            ' Built with New for the same reason as in ToWareki, so that dateFormat.Calendar can
            ' be replaced below.
            Dim ci As New System.Globalization.CultureInfo("ja-JP", True)
            Dim jpCalendar As New System.Globalization.JapaneseCalendar
            Dim dateFormat As System.Globalization.DateTimeFormatInfo = ci.DateTimeFormat

            '日本の文化に対する和暦カレンダー(1～6)を設定
            dateFormat.Calendar = jpCalendar

            'それぞれの暦名を取得するため「DateTimeFormatInfo」オブジェクトが持つ、
            'プライベートプロパティへのリフレクションを行います
            Dim tpinfo = dateFormat.GetType()
            'まず、プロパティ情報を取得する
            '(Flags)
            'BindingFlags.Instance インスタンスメンバ
            'BindingFlags.NonPublic プライベートメンバ、またはプロテクトメンバ（ドキュメントでは「非パブリックのメンバ」とあります）
            Dim pinfo1 = tpinfo.GetProperty("EraNames", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic)
            ' Reads a non-public instance property of DateTimeFormatInfo through reflection, so
            ' this depends on the runtime having that member. GetProperty returns Nothing when the
            ' member is absent.
            Dim eraNames = CType(pinfo1.GetValue(dateFormat, Nothing), String()) ' 名前の配列
            Dim pinfo2 = tpinfo.GetProperty("AbbreviatedEnglishEraNames", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic)
            ' The abbreviation at index i is paired with eraNames(i) below, so the two arrays are
            ' used as if they share one order. The checks that follow wrap the joined names in [
            ' ], a character class: each test passes when any single character of any listed name,
            ' or the "|" separator, appears in the text. Text that already holds an era-name
            ' character is left untouched.
            Dim abbrevEraNames = CType(pinfo2.GetValue(dateFormat, Nothing), String()) ' 名前の配列

            '和暦年が変換可能な書式の場合
            If Text.RegularExpressions.Regex.IsMatch(sRet, "[" & String.Join("|", eraNames) & "]") Then
            ElseIf Text.RegularExpressions.Regex.IsMatch(sRet, "[" & String.Join("|", abbrevEraNames).ToUpper & "]") Then
                ' Only the first abbreviation found is replaced.
                ' Replace changes every occurrence of that abbreviation in the string. Upper case
                ' is tried before lower case.
                For i = 0 To abbrevEraNames.Length - 1
                    ' Reached only when no era-name character occurs. "H01/01/01" has its "H"
                    ' swapped for the era name at the same index, giving an era name followed by
                    ' "01/01/01".
                    If sRet.Contains(abbrevEraNames(i).ToUpper) = True Then
                        sRet = sRet.Replace(abbrevEraNames(i).ToUpper, eraNames(i))
                        Exit For
                    End If
                Next
            ElseIf Text.RegularExpressions.Regex.IsMatch(sRet, "[" & String.Join("|", abbrevEraNames).ToLower & "]") Then
                For i = 0 To abbrevEraNames.Length - 1
                    ' Reached only when neither era-name characters nor upper-case abbreviation
                    ' characters occur, as in "h.01.01.01".
                    If sRet.Contains(abbrevEraNames(i).ToLower) = True Then
                        sRet = sRet.Replace(abbrevEraNames(i).ToLower, eraNames(i))
                        Exit For
                    End If
                Next
            Else
                ' With no era marker of any kind, the last entry of eraNames is put in front.
                ' "01/04/04" is therefore read as year 1 of that era.
                sRet = eraNames(eraNames.Length - 1) & sRet
            End If

            '非常に簡易なもので「.」や「 」区切りが探せてしまう
            For i = 0 To eraNames.Length - 1
                ' The pattern matches an era name followed by one "." or whitespace character; the
                ' "{1}" quantifiers repeat once and so change nothing. Removing that separator
                ' before dots turn into slashes keeps "平成.01.01.01" from becoming four parts: it
                ' becomes "平成01.01.01". Only the first era name that matches is handled, and
                ' Regex.Replace removes every occurrence of it.
                If Text.RegularExpressions.Regex.IsMatch(sRet, eraNames(i) & "{1}(\.|\s){1}") Then
                    sRet = System.Text.RegularExpressions.Regex.Replace(sRet, eraNames(i) & "{1}(\.|\s){1}", eraNames(i))
                    Exit For
                End If
            Next

            '年月日をスラッシュへ置換
            sRet = Text.RegularExpressions.Regex.Replace(sRet, "年|月", "/")
            sRet = sRet.Replace("日", "")
            sRet = sRet.Replace(".", "/")
            sRet = sRet.Replace("-", "/")
            ' Any space right after the era name was removed above, so the spaces left here are
            ' field padding: "平成01年 3月 3日" → "平成01/03/03".
            sRet = sRet.Replace(" ", "0")

            'スラッシュが無ければ設定
            If sRet.IndexOf("/") = -1 Then
                If sRet.Length = 8 Then
                    ' Eight characters are taken as a two-character era name and six digits:
                    ' "平成010101" → "平成01/01/01".
                    sRet = sRet.Substring(0, 4) + "/" + sRet.Substring(4, 2) + "/" + sRet.Substring(6, 2)
                ElseIf sRet.Length = 6 Then
                    ' Six characters are a two-character era name, a two-digit year and one digit
                    ' each for month and day: "平成2111" becomes "平成21/1/1".
                    sRet = sRet.Substring(0, 4) + "/" + sRet.Substring(4, 1) + "/" + sRet.Substring(5, 1)
                ElseIf sRet.Length = 5 Then
                    ' Five characters are a two-character era name plus one digit each for year,
                    ' month and day: "平成188" → "平成1/8/8", which is padded below to "平成01/08/08".
                    sRet = sRet.Substring(0, 3) + "/" + sRet.Substring(3, 1) + "/" + sRet.Substring(4, 1)
                End If
            End If

            Dim DatePart As String()

            ' "平成01/01/01" is exactly 10 characters and already fully padded, so padding is tried
            ' only on shorter strings. Longer strings go straight to the parse.
            If sRet.Length < 10 Then
                DatePart = sRet.Split("/")

                If DatePart.Length = 3 Then
                    '年が4桁でない場合は補完
                    '平成の年
                    If DatePart(0).Length = 3 Then
                        ' A three-character year part is taken as a two-character era name plus
                        ' one digit: "平成1" becomes "平成01".
                        DatePart(0) = DatePart(0).Substring(0, 2) & DatePart(0).Substring(2).PadLeft(2, "0")
                    End If
                    '月が2桁未満の場合設定
                    If DatePart(1).Length < 2 Then
                        DatePart(1) = DatePart(1).PadLeft(2, "0")
                    End If
                    '日が2桁未満の場合設定
                    If DatePart(2).Length < 2 Then
                        DatePart(2) = DatePart(2).PadLeft(2, "0")
                    End If
                    sRet = DatePart(0) & "/" & DatePart(1) & "/" & DatePart(2)
                End If
            End If

            Dim date1 As DateTime
            ' "gg" must match an era name of the culture's Japanese calendar and "yy" the year
            ' within it. The result is an ordinary Gregorian DateTime: "平成21/01/01" parses to
            ' 2009-01-01.
            If DateTime.TryParseExact(sRet, "ggyy/MM/dd", dateFormat, Globalization.DateTimeStyles.None, date1) Then
                Return date1
            End If

        End If

        ' In a function returning Date?, Nothing gives a value with HasValue False. Both branches
        ' reach this line whenever TryParseExact fails.
        Return Nothing

    End Function

    ''' <summary>
    ''' 様々な日付形式をフォーマットした指定形式の表示に変換
    ''' </summary>
    ''' <param name="sTarget"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function ToFormatedDate(ByVal sTarget As String, ByVal dateDispKbn As Constant.DateDispKbn, Optional isWareki As Boolean = False) As String

        '変換可能な場合はフォーマットした文字列を返す
        ' When set, the formatted result is cut to year and month after parsing.
        Dim isOnlyYM As Boolean = False

        ' Uses the same normalisation as ToDate, but also accepts year-month input, and returns a
        ' display string in the style chosen by dateDispKbn instead of a date. It returns
        ' String.Empty when parsing fails.
        If isWareki = False Then
            Dim sRet As String = sTarget
            '年月日をスラッシュへ置換
            sRet = Text.RegularExpressions.Regex.Replace(sRet, "年|月", "/")
            sRet = sRet.Replace("日", "")
            sRet = sRet.Replace(".", "/")
            sRet = sRet.Replace("-", "/")
            sRet = sRet.Replace(" ", "0")

            'スラッシュが無ければ設定
            If sRet.IndexOf("/") = -1 Then
                If sRet.Length = 8 Then
                    sRet = sRet.Substring(0, 4) + "/" + sRet.Substring(4, 2) + "/" + sRet.Substring(6, 2)
                ElseIf sRet.Length = 6 Then
                    ' Unlike ToDate, six digits here mean year and month: "200911" becomes
                    ' "2009/11" (November 2009) and takes the two-part branch below. ToDate reads
                    ' the same input as 2009-01-01.
                    sRet = sRet.Substring(0, 4) + "/" + sRet.Substring(4, 2)
                End If
            End If

            ' isOnlyYM decides at the end whether the display string is cut to year and month.
            isOnlyYM = False
            Dim DatePart As String() = sRet.Split("/")

            If DatePart.Length = 3 Then
                '年が4桁でない場合は補完
                If DatePart(0).Length = 2 Then
                    ' Same century completion as in ToDate: run in 2024, "09" becomes "2009".
                    DatePart(0) = Now.Year.ToString.Substring(0, 2) & DatePart(0)
                End If
                '月が2桁未満の場合設定
                If DatePart(1).Length < 2 Then
                    DatePart(1) = DatePart(1).PadLeft(2, "0")
                End If
                '日が2桁未満の場合設定
                If DatePart(2).Length < 2 Then
                    ' An empty third part comes from a trailing 月 with no day: "2009年1月" →
                    ' "2009/1/", so the day is "". The input is then treated as year and month,
                    ' with day 1 standing in.
                    If String.IsNullOrEmpty(DatePart(2)) Then
                        isOnlyYM = True
                        DatePart(2) = "01"
                    Else
                        DatePart(2) = DatePart(2).PadLeft(2, "0")
                    End If
                End If
                sRet = DatePart(0) & "/" & DatePart(1) & "/" & DatePart(2)
            ElseIf DatePart.Length = 2 Then
                '年が4桁でない場合は補完
                If DatePart(0).Length = 2 Then
                    DatePart(0) = Now.Year.ToString.Substring(0, 2) & DatePart(0)
                End If
                '月が2桁未満の場合設定
                If DatePart(1).Length < 2 Then
                    DatePart(1) = DatePart(1).PadLeft(2, "0")
                End If
                '日付無しの場合は1日を強制設定
                sRet = DatePart(0) & "/" & DatePart(1) & "/" & "01"
                ' A two-part input such as "2009/1" becomes "2009/01/01" and is marked as year and
                ' month only.
                isOnlyYM = True
            End If

            Dim provider As System.Globalization.DateTimeFormatInfo = System.Globalization.DateTimeFormatInfo.InvariantInfo
            Dim date1 As DateTime
            ' The parse is exact and Gregorian, as in ToDate. The "01" day put in above means a
            ' valid year and month always gives a valid date.
            If DateTime.TryParseExact(sRet, "yyyy/MM/dd", provider, System.Globalization.DateTimeStyles.None, date1) Then
                Dim sDispDay As String = String.Empty
                ' Seireki and any other value produce the same Gregorian pattern. Only Wareki goes
                ' through ToWareki.
                Select Case dateDispKbn
                    Case Constant.DateDispKbn.Wareki
                        sDispDay = ToWareki(date1, "ggyy年MM月dd日")
                    Case Constant.DateDispKbn.Seireki
                        sDispDay = date1.ToString("yyyy年MM月dd日")
                    Case Else
                        sDispDay = date1.ToString("yyyy年MM月dd日")
                End Select
                If isOnlyYM = True Then
                    ' The first 8 characters keep year and month: "2009年01月01日" → "2009年01月". In
                    ' Wareki style, "平成21年01月01日" → "平成21年01月", which holds when the era name is
                    ' two characters.
                    sDispDay = sDispDay.Substring(0, 8)
                End If
                Return sDispDay
            End If

            ' A failed parse gives an empty string, so callers cannot tell bad input from empty
            ' input.
            Return String.Empty
        Else

            Dim sRet As String = sTarget
            ' New culture instance, writable, for the same reason as in ToWareki.
            Dim ci As New System.Globalization.CultureInfo("ja-JP", True)
            Dim jpCalendar As New System.Globalization.JapaneseCalendar
            Dim dateFormat As System.Globalization.DateTimeFormatInfo = ci.DateTimeFormat

            '日本の文化に対する和暦カレンダー(1～6)を設定
            dateFormat.Calendar = jpCalendar

            'それぞれの暦名を取得するため「DateTimeFormatInfo」オブジェクトが持つ、
            'プライベートプロパティへのリフレクションを行います
            Dim tpinfo = dateFormat.GetType()
            'まず、プロパティ情報を取得する
            '(Flags)
            'BindingFlags.Instance インスタンスメンバ
            'BindingFlags.NonPublic プライベートメンバ、またはプロテクトメンバ（ドキュメントでは「非パブリックのメンバ」とあります）
            Dim pinfo1 = tpinfo.GetProperty("EraNames", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic)
            ' Era names and abbreviations are read by reflection exactly as in ToDate, and the
            ' index pairing and character-class tests below work the same way.
            Dim eraNames = CType(pinfo1.GetValue(dateFormat, Nothing), String()) ' 名前の配列
            Dim pinfo2 = tpinfo.GetProperty("AbbreviatedEnglishEraNames", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic)
            Dim abbrevEraNames = CType(pinfo2.GetValue(dateFormat, Nothing), String()) ' 名前の配列

            '和暦年が変換可能な書式の場合
            If Text.RegularExpressions.Regex.IsMatch(sRet, "[" & String.Join("|", eraNames) & "]") Then
            ElseIf Text.RegularExpressions.Regex.IsMatch(sRet, "[" & String.Join("|", abbrevEraNames).ToUpper & "]") Then
                For i = 0 To abbrevEraNames.Length - 1
                    If sRet.Contains(abbrevEraNames(i).ToUpper) = True Then
                        sRet = sRet.Replace(abbrevEraNames(i).ToUpper, eraNames(i))
                        Exit For
                    End If
                Next
            ElseIf Text.RegularExpressions.Regex.IsMatch(sRet, "[" & String.Join("|", abbrevEraNames).ToLower & "]") Then
                For i = 0 To abbrevEraNames.Length - 1
                    If sRet.Contains(abbrevEraNames(i).ToLower) = True Then
                        sRet = sRet.Replace(abbrevEraNames(i).ToLower, eraNames(i))
                        Exit For
                    End If
                Next
            Else
                ' The same fallback as in ToDate: input with no era marker gets the last entry of
                ' eraNames in front.
                sRet = eraNames(eraNames.Length - 1) & sRet
            End If

            '非常に簡易なもので「.」や「 」区切りが探せてしまう
            For i = 0 To eraNames.Length - 1
                If Text.RegularExpressions.Regex.IsMatch(sRet, eraNames(i) & "{1}(\.|\s){1}") Then
                    ' Drops a "." or whitespace character right after the era name, so "H.21.1" →
                    ' "平成.21.1" → "平成21.1" before dots become slashes.
                    sRet = System.Text.RegularExpressions.Regex.Replace(sRet, eraNames(i) & "{1}(\.|\s){1}", eraNames(i))
                    Exit For
                End If
            Next

            '年月日をスラッシュへ置換
            sRet = Text.RegularExpressions.Regex.Replace(sRet, "年|月", "/")
            sRet = sRet.Replace("日", "")
            sRet = sRet.Replace(".", "/")
            sRet = sRet.Replace("-", "/")
            sRet = sRet.Replace(" ", "0")

            'スラッシュが無ければ設定
            If sRet.IndexOf("/") = -1 Then
                If sRet.Length = 8 Then
                    sRet = sRet.Substring(0, 4) + "/" + sRet.Substring(4, 2) + "/" + sRet.Substring(6, 2)
                ElseIf sRet.Length = 6 Then
                    ' Six characters are an era name, a two-digit year and a two-digit month:
                    ' "平成2101" → "平成21/01", a year-month value. ToDate would split the same text
                    ' as year 21, month 1, day 1.
                    sRet = sRet.Substring(0, 4) + "/" + sRet.Substring(4, 2)
                ElseIf sRet.Length = 5 Then
                    ' Five characters are split as era plus one digit each for year, month and
                    ' day, as in ToDate: "平成188" → "平成1/8/8".
                    sRet = sRet.Substring(0, 3) + "/" + sRet.Substring(3, 1) + "/" + sRet.Substring(4, 1)
                End If
            End If

            Dim DatePart As String()

            isOnlyYM = False

            ' The same length gate as in ToDate: a 10-character "平成21/01/01" is already complete.
            If sRet.Length < 10 Then
                DatePart = sRet.Split("/")

                If DatePart.Length = 3 Then
                    '年が4桁でない場合は補完
                    If DatePart(0).Length = 3 Then
                        DatePart(0) = DatePart(0).Substring(0, 2) & DatePart(0).Substring(2).PadLeft(2, "0")
                    End If
                    '月が2桁未満の場合設定
                    If DatePart(1).Length < 2 Then
                        DatePart(1) = DatePart(1).PadLeft(2, "0")
                    End If
                    '日が2桁未満の場合設定
                    If DatePart(2).Length < 2 Then
                        ' "平成21年1月" → "平成21/1/" leaves the day empty, so the value is treated as
                        ' year and month with day 1 standing in.
                        If String.IsNullOrEmpty(DatePart(2)) Then
                            isOnlyYM = True
                            DatePart(2) = "01"
                        Else
                            DatePart(2) = DatePart(2).PadLeft(2, "0")
                        End If
                    End If
                    sRet = DatePart(0) & "/" & DatePart(1) & "/" & DatePart(2)
                ElseIf DatePart.Length = 2 Then
                    'YYYY/MM形式の場合
                    '年が4桁でない場合は補完
                    '平成の年
                    If DatePart(0).Length = 3 Then
                        ' A two-part era value such as "平成1/4" is padded to "平成01/04" and
                        ' completed below as "平成01/04/01".
                        DatePart(0) = DatePart(0).Substring(0, 2) & DatePart(0).Substring(2).PadLeft(2, "0")
                    End If
                    '月が2桁未満の場合設定
                    If DatePart(1).Length < 2 Then
                        DatePart(1) = DatePart(1).PadLeft(2, "0")
                    End If
                    '日付無しの場合は1日を強制設定
                    isOnlyYM = True
                    sRet = DatePart(0) & "/" & DatePart(1) & "/" & "01"
                End If
            End If

            Dim date1 As DateTime
            ' Parsed with the Japanese calendar as in ToDate. dateDispKbn then decides whether the
            ' date is shown again in era or Gregorian form.
            If DateTime.TryParseExact(sRet, "ggyy/MM/dd", dateFormat, Globalization.DateTimeStyles.None, date1) Then
                Dim sDispDay As String = String.Empty
                Select Case dateDispKbn
                    Case Constant.DateDispKbn.Wareki
                        sDispDay = ToWareki(date1, "ggyy年MM月dd日")
                    Case Constant.DateDispKbn.Seireki
                        sDispDay = date1.ToString("yyyy年MM月dd日")
                    Case Else
                        sDispDay = date1.ToString("yyyy年MM月dd日")
                End Select
                If isOnlyYM = True Then
                    ' Keeps "yyyy年MM月" or a two-character era "ggyy年MM月", exactly as in the
                    ' Gregorian branch.
                    sDispDay = sDispDay.Substring(0, 8)
                End If
                Return sDispDay
            End If

            Return String.Empty

        End If

    End Function

    ''' <summary>
    ''' Calls ToDate on groups of sample strings and writes each result to the console. Groups are
    ''' separated by dashed lines and headed "西暦" (Gregorian) or "和暦" (era). A failed parse returns
    ''' a Date? with no value, which prints as an empty line, and the printed date layout follows
    ''' the current culture. Nothing is checked automatically; results are read by eye.
    ''' </summary>
    Private Sub ToDateTest()

        ' 年月日の西暦変換パターン
        Dim sTarget As String = String.Empty

        ' 西暦日付変換および和暦変換試験
        Console.WriteLine("西暦")
        sTarget = "2009年01月01日"
        ' Markers 年, 月 and 日 become "2009/01/01" before the exact Gregorian parse.
        Console.WriteLine(ToDate(sTarget))

        sTarget = "2009/01/01"
        Console.WriteLine(ToDate(sTarget))

        sTarget = "2009.01.01"
        Console.WriteLine(ToDate(sTarget))

        sTarget = "20090101"
        ' Eight digits with no slash are split into "2009/01/01".
        Console.WriteLine(ToDate(sTarget))
        Console.WriteLine("-------")
        sTarget = "2009年1月1日"
        Console.WriteLine(ToDate(sTarget))

        sTarget = "2009/1/1"
        Console.WriteLine(ToDate(sTarget))

        sTarget = "2009.1.1"
        Console.WriteLine(ToDate(sTarget))

        sTarget = "200911"
        ' Six digits are read as year, one-digit month and one-digit day: "2009/1/1".
        Console.WriteLine(ToDate(sTarget))
        Console.WriteLine("-------")
        sTarget = "2009年 1月 1日"
        Console.WriteLine(ToDate(sTarget))

        sTarget = "2009/ 1/ 1"
        Console.WriteLine(ToDate(sTarget))

        sTarget = "2009. 1. 1"
        Console.WriteLine(ToDate(sTarget))

        sTarget = "2009 1 1"
        ' Spaces become zeros, giving "20090101", which is then split like the eight-digit case.
        Console.WriteLine(ToDate(sTarget))

        Console.WriteLine("-------")
        sTarget = "09年01月01日"
        ' The two-digit year gets its century from the current year before parsing.
        Console.WriteLine(ToDate(sTarget))

        sTarget = "09/01/01"
        Console.WriteLine(ToDate(sTarget))

        sTarget = "09.01.01"
        Console.WriteLine(ToDate(sTarget))

        sTarget = "090101"
        Console.WriteLine(ToDate(sTarget))
        Console.WriteLine("-------")
        sTarget = "09年1月1日"
        Console.WriteLine(ToDate(sTarget))

        sTarget = "09/1/1"
        Console.WriteLine(ToDate(sTarget))

        sTarget = "09.1.1"
        Console.WriteLine(ToDate(sTarget))

        sTarget = "0911"
        Console.WriteLine(ToDate(sTarget))
        Console.WriteLine("-------")
        sTarget = "09年 1月 1日"
        Console.WriteLine(ToDate(sTarget))

        sTarget = "09/ 1/ 1"
        Console.WriteLine(ToDate(sTarget))

        sTarget = "09. 1. 1"
        Console.WriteLine(ToDate(sTarget))

        sTarget = "09 1 1"
        Console.WriteLine(ToDate(sTarget))

        Console.WriteLine("和暦")
        sTarget = "平成01年01月01日"
        ' Already holds era-name characters, so no era is added and the markers are turned into
        ' slashes: "平成01/01/01".
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "平成01/01/01"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "平成01.01.01"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "平成010101"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "H01年01月01日"
        ' The upper-case abbreviation is swapped for the era name at the same index before the
        ' markers are converted.
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "H01/01/01"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "H01.01.01"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "H010101"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "h01年01月01日"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "h01/01/01"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "h01.01.01"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "h010101"
        Console.WriteLine(ToDate(sTarget, True))

        Console.WriteLine("--")
        sTarget = "平成.01年01月01日"
        ' The dot after the era name is removed first, so only three slash-separated parts remain.
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "平成.01/01/01"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "平成.01.01.01"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "平成.010101"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "H.01年01月01日"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "H.01/01/01"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "H.01.01.01"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "H.010101"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "h.01年01月01日"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "h.01/01/01"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "h.01.01.01"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "h.010101"
        Console.WriteLine(ToDate(sTarget, True))

        Console.WriteLine("--")
        sTarget = "平成 01年01月01日"
        ' The space after the era name is removed before spaces become zeros, which keeps the year
        ' at "01" rather than "001".
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "平成 01/01/01"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "平成 01.01.01"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "平成 010101"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "H 01年01月01日"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "H 01/01/01"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "H 01.01.01"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "H 010101"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "h 01年01月01日"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "h 01/1/1"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "h 01.01.01"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "h 010101"
        Console.WriteLine(ToDate(sTarget, True))
        Console.WriteLine("-------")


        sTarget = "平成01年2月2日"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "平成01/2/2"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "平成01.2.2"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "平成0122"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "H01年2月2日"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "H01/2/2"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "H01.2.2"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "H0122"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "h01年2月2日"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "h01/2/2"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "h01.2.2"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "h0122"
        Console.WriteLine(ToDate(sTarget, True))

        Console.WriteLine("--")
        sTarget = "平成.01年2月2日"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "平成.01/2/2"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "平成.01.2.2"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "平成.0122"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "H.01年2月2日"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "H.01/2/2"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "H.01.2.2"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "H.0122"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "h.01年2月2日"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "h.01/2/2"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "h.01.2.2"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "h.0122"
        Console.WriteLine(ToDate(sTarget, True))

        Console.WriteLine("--")
        sTarget = "平成 01年2月2日"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "平成 01/2/2"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "平成 01.2.2"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "平成 0122"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "H 01年2月2日"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "H 01/2/2"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "H 01.2.2"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "H 0122"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "h 01年2月2日"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "h 01/2/2"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "h 01.2.2"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "h 0122"
        Console.WriteLine(ToDate(sTarget, True))

        Console.WriteLine("-------")
        sTarget = "平成01年 3月 3日"
        ' Spaces inside the fields become zeros: "平成01/03/03".
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "平成01/ 3/ 3"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "平成01. 3. 3"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "平成01 3 3"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "H01年 3月 3日"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "H01/ 3/ 3"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "H01. 3. 3"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "H01 3 3"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "h01年 3月 3日"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "h01/ 3/ 3"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "h01. 3. 3"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "h01 3 3"
        Console.WriteLine(ToDate(sTarget, True))

        Console.WriteLine("--")
        sTarget = "平成.01年 3月 3日"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "平成.01/ 3/ 3"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "平成.01. 3. 3"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "平成.01 3 3"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "H.01年 3月 3日"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "H.01/ 3/ 3"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "H.01. 3. 3"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "H.01 3 3"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "h.01年 3月 3日"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "h.01/ 3/ 3"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "h.01. 3. 3"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "h.01 3 3"
        Console.WriteLine(ToDate(sTarget, True))

        Console.WriteLine("--")
        sTarget = "平成 01年 3月 3日"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "平成 01/ 3/ 3"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "平成 01. 3. 3"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "平成 01 3 3"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "H 01年 3月 3日"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "H 01/ 3/ 3"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "H 01. 3. 3"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "H 01 3 3"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "h 01年 3月 3日"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "h 01/ 3/ 3"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "h 01. 3. 3"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "h 01 3 3"
        Console.WriteLine(ToDate(sTarget, True))

        Console.WriteLine("-------")


        sTarget = "01年04月04日"
        ' Text with no era or abbreviation character gets the last era name in front before
        ' parsing.
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "01/04/04"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "01.04.04"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "010404"
        Console.WriteLine(ToDate(sTarget, True))

        Console.WriteLine("-------")


        sTarget = "01年5月5日"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "01/5/5"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "01.5.5"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "0155"
        Console.WriteLine(ToDate(sTarget, True))

        Console.WriteLine("-------")


        sTarget = "01年 6月 6日"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "01/ 6/ 6"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "01. 6. 6"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "01 6 6"
        Console.WriteLine(ToDate(sTarget, True))

        Console.WriteLine("-------")


        sTarget = "1年07月07日"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "1/07/07"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "1.07.07"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "10707"
        Console.WriteLine(ToDate(sTarget, True))

        Console.WriteLine("-------")


        sTarget = "1年8月8日"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "1/8/8"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "1.8.8"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = "188"
        ' After the era name is put in front, a two-character era name makes this five characters,
        ' split as "1/8/8" and padded to "01/08/08".
        Console.WriteLine(ToDate(sTarget, True))

        Console.WriteLine("-------")


        sTarget = " 1年 9月 9日"
        ' The era name is put in front and the space after it is removed, then the remaining
        ' spaces become zeros: "<era>1/09/09", padded to "<era>01/09/09".
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = " 1/ 9/ 9"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = " 1. 9. 9"
        Console.WriteLine(ToDate(sTarget, True))

        sTarget = " 1 9 9"
        Console.WriteLine(ToDate(sTarget, True))
    End Sub

End Class
End Namespace
