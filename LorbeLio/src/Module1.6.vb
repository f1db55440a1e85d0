' Decodes per-input status codes into display text kept in the shared gStatus.Input and
' gInputTiming arrays, using the same index for the code array and both status arrays. Each
' six-character code is split into single characters whose positions are read in order: a leading
' character and a V digit build Status1, and a two-character hex VT code is looked up in a table
' of video timings for Status2. A sample-rate character and a channel character are then combined
' into Status3. A code of "-3" marks the input as having no signal, and any unrecognised field
' triggers GetCommandSend for that input and leaves its remaining status fields as they were.
Partial Module Module1
    Function GetInputSignal(mParam() As String, Optional mParamLength As Integer = 0) As Boolean
        Dim text As String
        Dim text3 As String
        Dim text4 As String
        Dim array(5) As String

        Try
            ' Walks only the first mParamLength entries, so with the default of 0 the loop never
            ' runs and nothing changes. mParamLength must not exceed the bounds of mParam,
            ' gStatus.Input or gInputTiming, because an out-of-range index throws and the Catch
            ' below stops processing at that entry, keeping the updates already made to earlier
            ' inputs.
            For i As Integer = 0 To mParamLength - 1

                ' Codes of any other length carry no decodable fields. Among them only "-3" is
                ' recognised, and any other short or long reply just clears the three status
                ' texts.
                If Len(mParam(i)) <> 6 Then
                    If mParam(i) = "-3" Then
                        gStatus.Input(i).Status1 = "NO SIGNAL"
                        gStatus.Input(i).Status2 = "NO SIGNAL"
                        gStatus.Input(i).Status3 = "NO AUDIO"
                        gInputTiming(i).Signal = False
                    Else
                        ' Unlike the "-3" case, gInputTiming(i).Signal is left at its previous
                        ' value here, so an input that had a signal keeps that flag while its
                        ' texts go blank.
                        gStatus.Input(i).Status1 = ""
                        gStatus.Input(i).Status2 = ""
                        gStatus.Input(i).Status3 = ""
                    End If

                Else
                    ' Set before any field is checked, so the flag stays True even when a later
                    ' field is unrecognised and decoding of this input is abandoned.
                    gInputTiming(i).Signal = True
                    ' Mid is 1-based, hence 1 + dIdx. For a sample code "A11F26" the slots become
                    ' "A", "1", "1", "F", "2" and "6". The six-slot array is reused across inputs,
                    ' which works because only codes of exactly six characters reach this split,
                    ' so every slot is overwritten each time.
                    For dIdx As Integer = 0 To Len(mParam(i)) - 1 'Return value (V,VT,AUDIO)
                        array(dIdx) = Mid(mParam(i), 1 + dIdx, 1)
                    Next

                    ' Only the digits 0, 1 and 2 are accepted. The Case labels are Integers, so
                    ' the character is compared as a number rather than as text, and a non-numeric
                    ' character raises a conversion error that is handled by the Catch at the end.
                    Select Case array(1) 'V
                        Case 0
                            text = "08"
                        Case 1
                            text = "10"
                        Case 2
                            text = "12"
                        Case Else

                            ' An unrecognised V digit calls GetCommandSend with the 1-based input
                            ' number (i + 1) and the "@GIS," string, then moves on to the next
                            ' input without touching any status text for this one.
                            GetCommandSend(i + 1, "@GIS,", "0", 3000)
                            Continue For

                    End Select
                    ' The leading character followed by the two-character value chosen from the V
                    ' digit. With the sample code, "A" and "1" give "A10".
                    gStatus.Input(i).Status1 = array(0) & text
                    'Status2
                    Select Case Convert.ToInt32(array(2) & array(3), 16).ToString("00") 'HEX VT
                        ' Characters 2 and 3 form a hex number that is reformatted as at least two
                        ' decimal digits to match these labels: "1F" is 31 and gives "31", and
                        ' "05" gives "05". Hex values from 64 upward become three-digit strings
                        ' such as "100" and fall to Case Else, as does "00". Non-hex characters
                        ' make Convert.ToInt32 throw, which ends the loop in the Catch.
                        Case "01"
                            gStatus.Input(i).Status2 = ("640x480p @ 59.94/60Hz")

                        Case "02"
                            gStatus.Input(i).Status2 = ("720x480p @ 59.94/60Hz")

                        Case "03"
                            gStatus.Input(i).Status2 = ("720x480p @ 59.94/60Hz")

                        Case "04"
                            gStatus.Input(i).Status2 = ("1280x720p @ 59.94/60Hz")

                        Case "05"
                            gStatus.Input(i).Status2 = ("1920x1080i @ 59.94/60Hz")

                        Case "06"
                            gStatus.Input(i).Status2 = ("720(1440)x480i @ 59.94/60Hz")

                        Case "07"
                            gStatus.Input(i).Status2 = ("720(1440)x480i @ 59.94/60Hz")

                        Case "08"
                            gStatus.Input(i).Status2 = ("720(1440)x240p @ 59.94/60Hz")

                        Case "09"
                            gStatus.Input(i).Status2 = ("720(1440)x240p @ 59.94/60Hz")

                        Case "10"
                            gStatus.Input(i).Status2 = ("2880x480i @ 59.94/60Hz")

                        Case "11"
                            gStatus.Input(i).Status2 = ("2880x480i @ 59.94/60Hz")

                        Case "12"
                            gStatus.Input(i).Status2 = ("2880x240p @ 59.94/60Hz")

                        Case "13"
                            gStatus.Input(i).Status2 = ("2880x240p @ 59.94/60Hz")

                        Case "14"
                            gStatus.Input(i).Status2 = ("1440x480p @ 59.94/60Hz")

                        Case "15"
                            gStatus.Input(i).Status2 = ("1440x480p @ 59.94/60Hz")

                        Case "16"
                            gStatus.Input(i).Status2 = ("1920x1080p @ 59.94/60Hz")

                        Case "17"
                            gStatus.Input(i).Status2 = ("720x576p @ 50Hz")

                        Case "18"
                            gStatus.Input(i).Status2 = ("720x576p @ 50Hz")

                        Case "19"
                            gStatus.Input(i).Status2 = ("1280x720p @ 50Hz")

                        Case "20"
                            gStatus.Input(i).Status2 = ("1920x1080i @ 50Hz")

                        Case "21"
                            gStatus.Input(i).Status2 = ("720(1440)x576i @ 50Hz")

                        Case "22"
                            gStatus.Input(i).Status2 = ("720(1440)x576i @ 50Hz")

                        Case "23"
                            gStatus.Input(i).Status2 = ("720(1440)x288p @ 50Hz")

                        Case "24"
                            gStatus.Input(i).Status2 = ("720(1440)x288p @ 50Hz")

                        Case "25"
                            gStatus.Input(i).Status2 = ("2880x576i @ 50Hz")

                        Case "26"
                            gStatus.Input(i).Status2 = ("2880x576i @ 50Hz")

                        Case "27"
                            gStatus.Input(i).Status2 = ("2880x288p @ 50Hz")

                        Case "28"
                            gStatus.Input(i).Status2 = ("2880x288p @ 50Hz")

                        Case "29"
                            gStatus.Input(i).Status2 = ("1440x576p @ 50Hz")

                        Case "30"
                            gStatus.Input(i).Status2 = ("1440x576p @ 50Hz")

                        Case "31"
                            gStatus.Input(i).Status2 = ("1920x1080p @ 50Hz")

                        Case "32"
                            gStatus.Input(i).Status2 = ("1920x1080p @ 23.98/24Hz")

                        Case "33"
                            gStatus.Input(i).Status2 = ("1920x1080p @ 25Hz")

                        Case "34"
                            gStatus.Input(i).Status2 = ("1920x1080p @ 29.97/30Hz")

                        Case "35"
                            gStatus.Input(i).Status2 = ("2880x480p @ 59.94/60Hz")

                        Case "36"
                            gStatus.Input(i).Status2 = ("2880x480p @ 59.94/60Hz")

                        Case "37"
                            gStatus.Input(i).Status2 = ("2880x576p @ 50Hz")

                        Case "38"
                            gStatus.Input(i).Status2 = ("2880x576p @ 50Hz")

                        Case "39"
                            gStatus.Input(i).Status2 = ("1920x1080i(1250) @ 50Hz")

                        Case "40"
                            gStatus.Input(i).Status2 = ("1920x1080i @ 100Hz")

                        Case "41"
                            gStatus.Input(i).Status2 = ("1280x720p @ 100Hz")

                        Case "42"
                            gStatus.Input(i).Status2 = ("720x576p @ 100Hz")

                        Case "43"
                            gStatus.Input(i).Status2 = ("720x576p @ 100Hz")

                        Case "44"
                            gStatus.Input(i).Status2 = ("720(1440)x576i @ 100Hz")

                        Case "45"
                            gStatus.Input(i).Status2 = ("720(1440)x576i @ 100Hz")

                        Case "46"
                            gStatus.Input(i).Status2 = ("1920x1080i @ 119.88/120Hz")

                        Case "47"
                            gStatus.Input(i).Status2 = ("1280x720p @ 119.88/120Hz")

                        Case "48"
                            gStatus.Input(i).Status2 = ("720x480p @ 119.88/120Hz")

                        Case "49"
                            gStatus.Input(i).Status2 = ("720x480p @ 119.88/120Hz")

                        Case "50"
                            gStatus.Input(i).Status2 = ("720(1440)x480i @ 119.88/120Hz")

                        Case "51"
                            gStatus.Input(i).Status2 = ("720(1440)x480i @ 119.88/120Hz")

                        Case "52"
                            gStatus.Input(i).Status2 = ("720x576p @ 200Hz")

                        Case "53"
                            gStatus.Input(i).Status2 = ("720x576p @ 200Hz")

                        Case "54"
                            gStatus.Input(i).Status2 = ("720(1440)x576i @ 200Hz")

                        Case "55"
                            gStatus.Input(i).Status2 = ("720(1440)x576i @ 200Hz")

                        Case "56"
                            gStatus.Input(i).Status2 = ("720x480p @ 239.76/240Hz")

                        Case "57"
                            gStatus.Input(i).Status2 = ("720x480p @ 239.76/240Hz")

                        Case "58"
                            gStatus.Input(i).Status2 = ("720(1440)x480i @ 239.76/240Hz")

                        Case "59"
                            gStatus.Input(i).Status2 = ("720(1440)x480i @ 239.76/240Hz")

                        Case "60"
                            gStatus.Input(i).Status2 = ("1280x720p @ 23.98/24Hz")

                        Case "61"
                            gStatus.Input(i).Status2 = ("1280x720p @ 25Hz")

                        Case "62"
                            gStatus.Input(i).Status2 = ("1280x720p @ 29.97/30Hz")

                        Case "63"
                            gStatus.Input(i).Status2 = ("1920x1080p @ 119.88/120Hz")

                        Case "64"
                            gStatus.Input(i).Status2 = ("1920x1080p @ 100Hz")

                        Case "65"
                            gStatus.Input(i).Status2 = ("1280x720p @ 23.98/24Hz")

                        Case "66"
                            gStatus.Input(i).Status2 = ("1280x720p @ 25Hz")

                        Case "67"
                            gStatus.Input(i).Status2 = ("1280x720p @ 29.97/30Hz")

                        Case "68"
                            gStatus.Input(i).Status2 = ("1280x720p @ 50Hz")

                        Case "69"
                            gStatus.Input(i).Status2 = ("1280x720p @ 59.94/60Hz")

                        Case "70"
                            gStatus.Input(i).Status2 = ("1280x720p @ 100Hz")

                        Case "71"
                            gStatus.Input(i).Status2 = ("1280x720p @ 119.88/120Hz")

                        Case "72"
                            gStatus.Input(i).Status2 = ("1920x1080p @ 23.98/24Hz")

                        Case "73"
                            gStatus.Input(i).Status2 = ("1920x1080p @ 25Hz")

                        Case "74"
                            gStatus.Input(i).Status2 = ("1920x1080p @ 29.97/30Hz")

                        Case "75"
                            gStatus.Input(i).Status2 = ("1920x1080p @ 50Hz")

                        Case "76"
                            gStatus.Input(i).Status2 = ("1920x1080p @ 59.94/60Hz")

                        Case "77"
                            gStatus.Input(i).Status2 = ("1920x1080p @ 100Hz")

                        Case "78"
                            gStatus.Input(i).Status2 = ("1920x1080p @ 119.88/120Hz")

                        Case "79"
                            gStatus.Input(i).Status2 = ("1680x720p @ 23.98/24Hz")

                        Case "80"
                            gStatus.Input(i).Status2 = ("1680x720p @ 25Hz")

                        Case "81"
                            gStatus.Input(i).Status2 = ("1680x720p @ 29.97/30Hz")

                        Case "82"
                            gStatus.Input(i).Status2 = ("1680x720p @ 50Hz")

                        Case "83"
                            gStatus.Input(i).Status2 = ("1680x720p @ 59.94/60Hz")

                        Case "84"
                            gStatus.Input(i).Status2 = ("1680x720p @ 100Hz")

                        Case "85"
                            gStatus.Input(i).Status2 = ("1680x720p @ 119.88/120Hz")

                        Case "86"
                            gStatus.Input(i).Status2 = ("2560x1080p @ 23.98/24Hz")

                        Case "87"
                            gStatus.Input(i).Status2 = ("2560x1080p @ 25Hz")

                        Case "88"
                            gStatus.Input(i).Status2 = ("2560x1080p @ 29.97/30Hz")

                        Case "89"
                            gStatus.Input(i).Status2 = ("2560x1080p @ 50Hz")

                        Case "90"
                            gStatus.Input(i).Status2 = ("2560x1080p @ 59.94/60Hz")

                        Case "91"
                            gStatus.Input(i).Status2 = ("2560x1080p @ 100Hz")

                        Case "92"
                            gStatus.Input(i).Status2 = ("2560x1080p @ 119.88/120Hz")

                        Case "93"
                            gStatus.Input(i).Status2 = ("3840x2160p @ 23.98/24Hz")

                        Case "94"
                            gStatus.Input(i).Status2 = ("3840x2160p @ 25Hz")

                        Case "95"
                            gStatus.Input(i).Status2 = ("3840x2160p @ 29.97/30Hz")

                        Case "96"
                            gStatus.Input(i).Status2 = ("3840x2160p @ 50Hz")

                        Case "97"
                            gStatus.Input(i).Status2 = ("3840x2160p @ 59.94/60Hz")

                        Case "98"
                            gStatus.Input(i).Status2 = ("4096x2160p @ 23.98/24Hz")

                        Case "99"
                            gStatus.Input(i).Status2 = ("4096x2160p @ 25Hz")


                        ' Handled like an unrecognised V digit, except that Status1 has already
                        ' been rewritten for this input, so it can show new text beside older
                        ' Status2 and Status3 values.
                        Case Else
                            GetCommandSend(i + 1, "@GIS,", "0", 3000)
                            Continue For

                    End Select

                    ' The sample-rate character is matched as text, so the letter codes must be
                    ' upper case; a lower-case "a" would fall to Case Else.
                    Select Case array(4) 'AUDIO
                        ' A "-" here ends decoding of this input at once, so the channel character
                        ' is never examined.
                        Case "-" 'Compressed
                            gStatus.Input(i).Status3 = "COMPRESSED AUDIO"
                            Continue For

                        Case "0"
                            text4 = "44kHz"

                        Case "2"
                            text4 = "48kHz"

                        Case "3"
                            text4 = "32kHz"

                        Case "4"
                            text4 = "22kHz"

                        Case "6"
                            text4 = "24kHz"

                        Case "8"
                            text4 = "88kHz"

                        Case "9"
                            text4 = "768kHz"

                        Case "A"
                            text4 = "96kHz"

                        Case "C"
                            text4 = "176kHz"

                        Case "E"
                            text4 = "192kHz"

                        ' At this point Status1 and Status2 already hold new values while Status3
                        ' keeps its earlier text.
                        Case Else
                            GetCommandSend(i + 1, "@GIS,", "0", 3000)
                            Continue For
                    End Select

                    ' Cleared so that no channel text left from the previous input can reach the
                    ' combined Status3; every path that gets past the Select below assigns it
                    ' anyway.
                    text3 = ""
                    Select Case array(5) 'CHANNELS
                        Case "-" 'COMPRESSED AUDIO
                            gStatus.Input(i).Status3 = "COMPRESSED AUDIO"
                            Continue For

                        Case "3"
                            text3 = ("2.1CH")

                        Case "4"
                            text3 = ("4CH")

                        Case "5"
                            text3 = ("5CH")

                        Case "6"
                            text3 = ("5.1CH")

                        Case "7"
                            text3 = ("7CH")

                        Case "8"
                            text3 = ("7.1CH")

                        ' A channel code of "X" overrides any sample rate decoded above and
                        ' reports no audio.
                        Case "X"
                            gStatus.Input(i).Status3 = "NO AUDIO"
                            Continue For

                        ' Status1 and Status2 are already updated for this input; only Status3 is
                        ' left unchanged.
                        Case Else
                            GetCommandSend(i + 1, "@GIS,", "0", 3000)
                            Continue For
                    End Select

                    ' Channel text, one space, then the sample rate. With the sample code, channel
                    ' "6" and rate "2" yield "5.1CH 48kHz".
                    gStatus.Input(i).Status3 = (text3 & Space(1) & text4)

                End If

            Next
        Catch ex As Exception

            ' Any exception ends the whole loop, not just the current entry. It is only written to
            ' the console and not rethrown, so inputs after the failing one keep their previous
            ' status.
            Console.Write("GetInputSignal_Error!")

        End Try

    End Function

End Module
