' Turns raw device replies and firmware strings into display text and yes/no feature answers.
' GetMonitorStatus writes readable HDCP states into gStatus.Monitor, and GetInputSize reads two
' numbers back out of gStatus.Input. GetValidArray packs the bytes that differ from a marker value
' to the front of a new array. The Is...Version functions share one approach: filter
' stGIVMachineVersion down to digits and dots, parse the result with the invariant culture, and
' compare it with a limit chosen from stGIVMachineName or the IsDALSAVEL2Series gate. Both globals
' must already be set before any of these checks is called.
Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Net.Sockets

Partial Module Module1

#Region "bytes of status"

#End Region


#Region "GIV Machine Info"

#End Region

    ''' <summary>
    ''' Decodes one five-character code per monitor into gStatus.Monitor(iIndex). The code at
    ''' mParam(i) goes to monitor slot i, so the two arrays must line up. For example, "02004" gives
    ''' Status1 "HDCP SUPPORT" and Status2 "HDCP OK".
    ''' </summary>
    Function GetMonitorStatus(ByVal mParam() As String, Optional ByVal mParamLength As Integer = 0) As Boolean

        Dim iIndex As Integer
        Dim aryBuf(4) As String

        Try
            ' With the default mParamLength of 0, the loop body never runs and gStatus is left
            ' untouched.
            For iIndex = 0 To mParamLength - 1

                Select Case Len(mParam(iIndex))
                    Case 5
                        Dim iIndex1 As Integer
                        For iIndex1 = 0 To Len(mParam(iIndex)) - 1

                            ' Splits the code into single characters. The first two form the
                            ' connection code and the last three form the HDCP progress code.
                            aryBuf(iIndex1) = Mid(mParam(iIndex), 1 + iIndex1, 1)
                        Next iIndex1
                        ' A code outside the listed cases, such as "09", matches no branch, so the
                        ' monitor keeps whatever Status1 or Status2 it had before.
                        Select Case aryBuf(0) + aryBuf(1)
                            Case "00"
                                ' no connect 
                                gStatus.Monitor(iIndex).Status1 = "UNCONNECTED"
                            Case "01"
                                gStatus.Monitor(iIndex).Status1 = "HDCP NOT CHECK"
                            Case "02"
                                gStatus.Monitor(iIndex).Status1 = "HDCP SUPPORT"
                            Case "03"
                                gStatus.Monitor(iIndex).Status1 = "HDCP NOT SUPPORT"
                        End Select

                        Select Case aryBuf(2) + aryBuf(3) + aryBuf(4)
                            Case "000"
                                gStatus.Monitor(iIndex).Status2 = "HDCP OFF"
                            Case "001", "002", "003"
                                gStatus.Monitor(iIndex).Status2 = "HDCP CHECK NOW"
                            Case "004"
                                gStatus.Monitor(iIndex).Status2 = "HDCP OK"
                            Case "005"
                                gStatus.Monitor(iIndex).Status2 = "HDCP ERROR"
                        End Select

                    ' Any entry whose length is not exactly 5, including an empty string, clears
                    ' both fields for that monitor.
                    Case Else
                        gStatus.Monitor(iIndex).Status1 = ""
                        gStatus.Monitor(iIndex).Status2 = ""


                End Select


            Next iIndex

        Catch ex As Exception
            ' An exception ends the whole loop, for example when an index runs past mParam or
            ' gStatus.Monitor. Monitors handled before the failure keep their new values.
            Console.Write("GetMonitorStatus_Error!")
        End Try


    End Function

    ''' <summary>
    ''' Pulls the first two positive numbers out of gStatus.Input(pCh).Status2 and returns them in
    ''' elements 0 and 1 of a three-element array. For example, "1920x1080p" gives {1920, 1080, 0}.
    ''' </summary>
    Function GetInputSize(ByVal pCh As Integer) As Integer()
        Dim AryH(2) As String
        Dim ucH(2) As Integer
        Dim itemp As Integer
        Dim i As Integer

        itemp = 0
        For i = 0 To gStatus.Input(pCh).Status2.Length - 1
            ' Stops once two numbers have been stored, so any later digits in the string are
            ' ignored.
            If itemp > 1 Then
                Exit For
            End If
            Select Case Mid(gStatus.Input(pCh).Status2, 1 + i, 1)
                Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"
                    AryH(itemp) = AryH(itemp) + Mid(gStatus.Input(pCh).Status2, 1 + i, 1)
                Case Else
                    ' A number is stored only when a non-digit follows it, through an implicit
                    ' String-to-Integer conversion. So "1920x1080" leaves element 1 at 0. A zero
                    ' or empty run does not advance itemp, and its text stays in AryH and is
                    ' extended by the next digits.
                    ucH(itemp) = AryH(itemp)
                    If ucH(itemp) > 0 Then
                        itemp += 1
                    End If
            End Select

        Next

        Return ucH
    End Function

    'base on disable marker value, resort array, disable value will placement in the end of array
    'this function return a copy array
    Private Function GetValidArray(ByVal Array() As Byte, ByVal Disable As Byte) As Byte()
        ' The result has Array.Length + 1 elements because a VB array bound is an upper index.
        ' Slots after the kept values keep the Byte default of 0.
        Dim retBuf(Array.Length) As Byte
        Dim i, tempIndex, startIndex As Integer
        Dim cBuf(Array.Length) As String
        startIndex = 0
        tempIndex = 0
        ' The first pass stores the indices of marker bytes as strings, in ascending order, and
        ' records startIndex as the last index holding a non-marker byte.
        For i = 0 To Array.Length - 1
            If Array(i) = Disable Then
                cBuf(tempIndex) = i.ToString
                tempIndex = tempIndex + 1
            Else
                startIndex = i
            End If
        Next
        tempIndex = 0
        ' The second pass copies non-marker bytes forward in their original order. Example with
        ' {5, 9, 7, 9} and Disable 9: cBuf holds "1" and "3", startIndex is 2, and the result is
        ' {5, 7, 0, 0, 0}.
        For i = 0 To startIndex
            ' Skips a run of consecutive marker positions. This works only because cBuf was filled
            ' in ascending index order, so the next skipped index is always cBuf(tempIndex).
            Do While (i + tempIndex).ToString = cBuf(tempIndex)
                tempIndex = tempIndex + 1
            Loop
            If i + tempIndex > startIndex Then
                Exit For
            End If
            retBuf(i) = Array(i + tempIndex)
        Next


        Return retBuf
    End Function

    ''' <summary>
    ''' Returns True for any DALSAVEL2 device. Otherwise the version must be at least 2.0 for the
    ''' listed models. The two UHD models always return False, and a parse failure also returns
    ''' False.
    ''' </summary>
    Function IsScalerFarmVersion() As Boolean
        Dim ScalerVersion As String = ""
        Dim MinVersionValue As Double
        Dim VersionValue As Double

        Dim mCharBuf(stGIVMachineVersion.Length) As String
        Dim dotCount As Integer = 0

        IsScalerFarmVersion = False

        Try
            ' The DALSAVEL2 series always qualifies, whatever its version.
            If IsDALSAVEL2Series() = True Then
                IsScalerFarmVersion = True
                Exit Function
            End If

            ' The loop runs to Length inclusive. Mid past the end returns "", which matches no
            ' case, so the extra pass adds nothing.
            For i = 0 To stGIVMachineVersion.Length
                mCharBuf(i) = Mid(stGIVMachineVersion, i + 1, 1)
                Select Case mCharBuf(i)
                    Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"
                        ScalerVersion = ScalerVersion + mCharBuf(i)
                    Case "."
                        ScalerVersion = ScalerVersion + mCharBuf(i)
                        dotCount = dotCount + 1

                    ' An "x" in the version text is read as the digit 2. For example, "1.x"
                    ' becomes 1.2, which is below 2.0.
                    Case "x"
                        ScalerVersion = ScalerVersion + "2"
                End Select
            Next

            ' InStr matches substrings, so the UHD names must be tested before "DALSAVEL-32". Otherwise
            ' "DALSAVEL-32UHD" would take the "DALSAVEL-32" branch.
            If InStr(stGIVMachineName, "DALSAVEL-16") Then
                MinVersionValue = 2.0#
            ElseIf InStr(stGIVMachineName, "DALSAVEL-12UHD") Then
                IsScalerFarmVersion = False
                Exit Function
            ElseIf InStr(stGIVMachineName, "DALSAVEL-32UHD") Then
                IsScalerFarmVersion = False
                Exit Function
            ElseIf InStr(stGIVMachineName, "DALSAVEL-32") Then
                MinVersionValue = 2.0#
            ElseIf InStr(stGIVMachineName, "DALSAVEL-64") Then
                MinVersionValue = 2.0#
            End If



            ' Every dot is kept here, so "1.2.3" makes Double.Parse throw and the result is False. An
            ' empty version throws the same way.
            VersionValue = Double.Parse(ScalerVersion, CultureInfo.InvariantCulture)
            ' An unlisted model leaves MinVersionValue at 0, so this test fails and the result is
            ' True. A version below 1.0, such as "0.9", also passes. For DALSAVEL-16, "1.5"
            ' returns False and "2.01" returns True.
            If 1.0# <= VersionValue And VersionValue < MinVersionValue Then
                Exit Function
            End If
            IsScalerFarmVersion = True

        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same approach as IsScalerFarmVersion, but the limit is 3.0. The "S" models return True
    ''' without parsing, and DALSAVEL-64 and the UHD models return False.
    ''' </summary>
    Function IsSDIFarmVersion() As Boolean
        Dim ScalerVersion As String = ""
        Dim MinVersionValue As Double
        Dim VersionValue As Double

        Dim mCharBuf(stGIVMachineVersion.Length) As String
        Dim dotCount As Integer = 0

        IsSDIFarmVersion = False

        Try

            For i = 0 To stGIVMachineVersion.Length
                mCharBuf(i) = Mid(stGIVMachineVersion, i + 1, 1)
                Select Case mCharBuf(i)
                    Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"
                        ScalerVersion = ScalerVersion + mCharBuf(i)
                    Case "."
                        ' Only the first dot is kept, so "1.2.5" becomes 1.25. On a DALSAVEL-08
                        ' that falls in the range [1, 3) and gives False, while "3.0.1" becomes
                        ' 3.01 and gives True.
                        If dotCount >= 1 Then
                            'do nothing, return messages back must be bug at device side 
                        Else
                            ScalerVersion = ScalerVersion + mCharBuf(i)
                            dotCount = dotCount + 1
                        End If

                    Case "x"
                        ScalerVersion = ScalerVersion + "3"
                End Select
            Next

            ' InStr returns a 1-based position or 0, and a nonzero position converts to True, so
            ' each test means "the name contains this text".
            If InStr(stGIVMachineName, "DALSAVEL-16") Then
                MinVersionValue = 3.0#
            ElseIf InStr(stGIVMachineName, "DALSAVEL-12UHD") Then
                IsSDIFarmVersion = False
                Exit Function
            ElseIf InStr(stGIVMachineName, "DALSAVEL-32UHD") Then
                IsSDIFarmVersion = False
                Exit Function
            ElseIf InStr(stGIVMachineName, "DALSAVEL-32") Then
                MinVersionValue = 3.0#
            ElseIf InStr(stGIVMachineName, "DALSAVEL-08") Then
                MinVersionValue = 3.0#
            ElseIf InStr(stGIVMachineName, "DALSAVEL-64") Then
                IsSDIFarmVersion = False
                Exit Function
            ElseIf InStr(stGIVMachineName, "DALSAVEL-S16") Then
                IsSDIFarmVersion = True
                Exit Function
            ElseIf InStr(stGIVMachineName, "DALSAVEL-S16U") Then
                IsSDIFarmVersion = True
                Exit Function
            ElseIf InStr(stGIVMachineName, "DALSAVEL-S32") Then
                IsSDIFarmVersion = True
                Exit Function
            ElseIf InStr(stGIVMachineName, "DALSAVEL-S32U") Then
                IsSDIFarmVersion = True
                Exit Function
            ElseIf InStr(stGIVMachineName, "DALSAVEL-S08") Then
                IsSDIFarmVersion = True
                Exit Function
            ElseIf InStr(stGIVMachineName, "DALSAVEL-S64U") Then
                IsSDIFarmVersion = True
                Exit Function
            End If

            ' An unlisted model keeps a minimum of 0 and returns True, unless Double.Parse throws.
            VersionValue = Double.Parse(ScalerVersion, CultureInfo.InvariantCulture)
            ' On DALSAVEL-16, DALSAVEL-32 or DALSAVEL-08, versions from 1.0 up to but not
            ' including 3.0 return False. Versions at or above 3.0 return True.
            If 1.0# <= VersionValue And VersionValue < MinVersionValue Then
                Exit Function
            End If
            IsSDIFarmVersion = True

        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Non-DALSAVEL2 devices return False before the version is read. Otherwise the result is True
    ''' when the filtered version is at least 1.01.
    ''' </summary>
    Function IsNoSignalCommandFirmVersion() As Boolean
        Dim ScalerVersion As String = ""
        'this version can fixed crash issue of resolution 1200X1920

        Dim mCharBuf(stGIVMachineVersion.Length) As String
        Dim dotCount As Integer = 0

        IsNoSignalCommandFirmVersion = False

        Try
            ' This feature exists only on the DALSAVEL2 series.
            If IsDALSAVEL2Series() <> True Then
                IsNoSignalCommandFirmVersion = False
                Exit Function
            End If
            For i = 0 To stGIVMachineVersion.Length
                mCharBuf(i) = Mid(stGIVMachineVersion, i + 1, 1)
                Select Case mCharBuf(i)
                    ' Leading zeros are dropped until some other character has been kept. A dot
                    ' counts as kept, so "0.5" becomes ".5" and parses as 0.5.
                    Case "0"
                        If Not String.IsNullOrEmpty(ScalerVersion) Then
                            ScalerVersion = ScalerVersion + mCharBuf(i)
                        End If
                    Case "1", "2", "3", "4", "5", "6", "7", "8", "9"
                        ScalerVersion = ScalerVersion + mCharBuf(i)
                    Case "."
                        If 1 <= dotCount Then
                            'do nothing, return messages back must be bug at device side
                        Else
                            ScalerVersion = ScalerVersion + mCharBuf(i)
                            dotCount = dotCount + 1
                        End If
                    Case "x"
                        ScalerVersion = ScalerVersion + "3" 'not used versionum
                End Select


            Next


            ' The invariant culture makes "." the decimal separator whatever the machine's locale.
            ' For example, "01.0.1" becomes "1.01", which passes, and "1.00.9" becomes 1.009,
            ' which fails.
            If Double.Parse(ScalerVersion, CultureInfo.InvariantCulture) >= 1.01 Then
                IsNoSignalCommandFirmVersion = True

            End If
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Uses the same filtering and the same 1.01 limit as IsNoSignalCommandFirmVersion, and is
    ''' likewise limited to DALSAVEL2 devices.
    ''' </summary>
    Function IsBitmap4FarmVersion() As Boolean
        Dim ScalerVersion As String = ""
        'this version can fixed crash issue of resolution 1200X1920

        Dim mCharBuf(stGIVMachineVersion.Length) As String
        Dim dotCount As Integer = 0

        IsBitmap4FarmVersion = False

        Try
            If IsDALSAVEL2Series() <> True Then
                IsBitmap4FarmVersion = False
                Exit Function
            End If
            For i = 0 To stGIVMachineVersion.Length
                mCharBuf(i) = Mid(stGIVMachineVersion, i + 1, 1)
                Select Case mCharBuf(i)
                    Case "0"
                        If Not String.IsNullOrEmpty(ScalerVersion) Then
                            ScalerVersion = ScalerVersion + mCharBuf(i)
                        End If
                    Case "1", "2", "3", "4", "5", "6", "7", "8", "9"
                        ScalerVersion = ScalerVersion + mCharBuf(i)
                    Case "."
                        If 1 <= dotCount Then
                            'do nothing, return messages back must be bug at device side
                        Else
                            ScalerVersion = ScalerVersion + mCharBuf(i)
                            dotCount = dotCount + 1
                        End If
                    Case "x"
                        ScalerVersion = ScalerVersion + "3" 'not used versionum
                End Select


            Next


            If Double.Parse(ScalerVersion, CultureInfo.InvariantCulture) >= 1.01 Then
                IsBitmap4FarmVersion = True

            End If
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Uses the same DALSAVEL2 gate and filtering as IsNoSignalCommandFirmVersion, but the limit is
    ''' 1.02. For example, "1.0.2" becomes 1.02 and passes, and "1.0.1" becomes 1.01 and fails.
    ''' </summary>
    Function IsAudioBoardFarmVersion() As Boolean
        Dim ScalerVersion As String = ""
        'this version can support farm get & set audio board settings

        Dim mCharBuf(stGIVMachineVersion.Length) As String
        Dim dotCount As Integer = 0

        IsAudioBoardFarmVersion = False

        Try
            If IsDALSAVEL2Series() <> True Then
                IsAudioBoardFarmVersion = False
                Exit Function
            End If
            For i = 0 To stGIVMachineVersion.Length
                mCharBuf(i) = Mid(stGIVMachineVersion, i + 1, 1)
                Select Case mCharBuf(i)
                    Case "0"
                        If Not String.IsNullOrEmpty(ScalerVersion) Then
                            ScalerVersion = ScalerVersion + mCharBuf(i)
                        End If
                    Case "1", "2", "3", "4", "5", "6", "7", "8", "9"
                        ScalerVersion = ScalerVersion + mCharBuf(i)
                    Case "."
                        If 1 <= dotCount Then
                            'do nothing, return messages back must be bug at device side
                        Else
                            ScalerVersion = ScalerVersion + mCharBuf(i)
                            dotCount = dotCount + 1
                        End If
                    Case "x"
                        ScalerVersion = ScalerVersion + "3" 'not used versionum
                End Select


            Next

            'Check farm version
            If Double.Parse(ScalerVersion, CultureInfo.InvariantCulture) >= 1.02 Then
                IsAudioBoardFarmVersion = True

            End If
        Catch ex As Exception
            ' An empty filtered version, or any other parse error, ends up here and leaves the
            ' result False.
            Console.WriteLine(ex.Message)
        End Try
    End Function

End Module
