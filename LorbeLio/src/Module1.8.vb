' Answers model and firmware questions for the connected device from two module-level strings, the
' machine name and the machine version. It also maps per-board status values to channel rules. The
' four firmware checks each return False unless the DALSAVEL2 name test passes, then reduce the
' version string to a number and compare it with a fixed threshold; GetVersion builds a similar
' number a different way. Board lookups divide a channel number by four to index gStatus.InWearing
' or OutWearing. The demo routines overwrite the model globals and board values from key presses,
' clear per-channel data and redraw the main panel.
Option Strict Off
Option Explicit On

Imports System.Globalization
Imports System.Threading

Partial Module Module1


    ''' <summary>
    ''' Returns True only for DALSAVEL2 names whose parsed version is at least 1.03; any other name,
    ''' a lower version or a parse failure gives False.
    ''' </summary>
    Public Function Is4KScalerFarmVersion() As Boolean
        '객체 생성
        Dim version As String = ""
        ' Sized Length + 1 because the index runs from 0 to Length inclusive; on the last pass Mid
        ' starts past the end, returns an empty string, and Case Else skips it.
        Dim characters((stGIVMachineVersion.Length)) As String '문자열 길이
        Dim dotNumberCounter As Integer = 0

        ' Assigning Nothing to the Boolean result sets it to False, which is what the caller gets
        ' when the compare fails or the Catch runs.
        Is4KScalerFarmVersion = Nothing '초기화

        Try
            'DALSAVEL 계열 판별
            If (IsDALSAVEL2Series) = False Then Return False

            'For문 한번 수행
            For i As Integer = 0 To stGIVMachineVersion.Length
                characters(i) = Mid(stGIVMachineVersion, i + 1, 1) '문자열 1개만 잘라
                Select Case characters(i) '문자열별 처리
                    Case "0"
                        ' A zero is kept only once something has been collected, so leading zeros
                        ' drop out: "01.05" builds "1.05".
                        If String.IsNullOrEmpty(version) = False Then
                            version &= characters(i)
                        End If
                    Case "1", "2", "3", "4", "5", "6", "7", "8", "9"
                        version &= characters(i)
                    Case "."
                        ' Only the first dot is appended; a later dot adds nothing while the
                        ' digits after it still join, so "V1.09.01" builds "1.0901".
                        If dotNumberCounter < 1 Then '첫번째 들어갈 때
                            version &= characters(i)
                            dotNumberCounter += 1
                            If dotNumberCounter >= 2 Then
                                Continue For
                            End If
                        End If
                    ' An x counts as the digit 3 in these checks, e.g. "1.0x" builds "1.03", which
                    ' meets this method's threshold.
                    Case "x"
                        version &= "3"
                    Case Else '숫자 및 문자들만 배열에 집어넣기
                        Continue For
                End Select
            Next

            ' version is a String here, and it is parsed with a dot as the decimal point for
            ' this compare. For example, "V1.04" builds "1.04", which passes 1.03. If no digit was
            ' collected, the conversion throws and the Catch leaves the result False.
            If Double.Parse(version, CultureInfo.InvariantCulture) >= 1.03 Then '1.03 버전부터 4K 스케일러 지원
                Return True
            End If


        Catch ex As Exception
            ' The message goes to the console only; the caller just sees False.
            Console.WriteLine(ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Same parse as Is4KScalerFarmVersion with a threshold of 1.04, so "1.0x", read as 1.03, falls
    ''' short.
    ''' </summary>
    Public Function IsMultiWindowFirmVersion() As Boolean
        '객체 생성
        Dim version As String = ""
        Dim characters((stGIVMachineVersion.Length)) As String '문자열 길이
        Dim dotNumberCounter As Integer = 0

        IsMultiWindowFirmVersion = Nothing '초기화

        Try
            'DALSAVEL 계열 판별
            If (IsDALSAVEL2Series) = False Then Return False

            'For문 한번 수행
            For i As Integer = 0 To stGIVMachineVersion.Length
                characters(i) = Mid(stGIVMachineVersion, i + 1, 1) '문자열 1개만 잘라
                Select Case characters(i) '문자열별 처리
                    Case "0"
                        If String.IsNullOrEmpty(version) = False Then
                            version &= characters(i)
                        End If
                    Case "1", "2", "3", "4", "5", "6", "7", "8", "9"
                        version &= characters(i)
                    Case "."
                        If dotNumberCounter < 1 Then '첫번째 들어갈 때
                            version &= characters(i)
                            dotNumberCounter += 1
                            If dotNumberCounter >= 2 Then
                                Continue For
                            End If
                        End If
                    Case "x"
                        version &= "3"
                    Case Else '숫자 및 문자들만 배열에 집어넣기
                        Continue For
                End Select
            Next
            If Double.Parse(version, CultureInfo.InvariantCulture) >= 1.04 Then ' 1.04버전 부터 멀티윈도우 연동 기능
                Return True
            End If

        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Same parse as the checks above; True from 1.05 upward.
    ''' </summary>
    Public Function Is12GSDIFirmVersion() As Boolean
        '객체 생성
        Dim version As String = ""
        Dim characters((stGIVMachineVersion.Length)) As String '문자열 길이
        Dim dotNumberCounter As Integer = 0

        Is12GSDIFirmVersion = Nothing '초기화

        Try
            'DALSAVEL 계열 판별
            If (IsDALSAVEL2Series) = False Then Return False

            'For문 한번 수행
            For i As Integer = 0 To stGIVMachineVersion.Length
                characters(i) = Mid(stGIVMachineVersion, i + 1, 1) '문자열 1개만 잘라
                Select Case characters(i) '문자열별 처리
                    Case "0"
                        If String.IsNullOrEmpty(version) = False Then
                            version &= characters(i)
                        End If
                    Case "1", "2", "3", "4", "5", "6", "7", "8", "9"
                        version &= characters(i)
                    Case "."
                        If dotNumberCounter < 1 Then '첫번째 들어갈 때
                            version &= characters(i)
                            dotNumberCounter += 1
                            If dotNumberCounter >= 2 Then
                                Continue For
                            End If
                        End If
                    Case "x"
                        version &= "3"
                    Case Else '숫자 및 문자들만 배열에 집어넣기
                        Continue For
                End Select
            Next
            If Double.Parse(version, CultureInfo.InvariantCulture) >= 1.05 Then
                Return True
            End If

        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same parse; 1.0901 is what a two-dot version such as "1.09.01" becomes once the second dot
    ''' is dropped, so "1.09" (1.09) falls short while "1.10" (1.1) passes, since the compare is
    ''' numeric.
    ''' </summary>
    Public Function IsGatewaySuppotFirmwareVersion() As Boolean
        '객체 생성
        Dim version As String = ""
        Dim characters((stGIVMachineVersion.Length)) As String '문자열 길이
        Dim dotNumberCounter As Integer = 0

        IsGatewaySuppotFirmwareVersion = Nothing '초기화

        Try
            'DALSAVEL 계열 판별
            If (IsDALSAVEL2Series) = False Then Return False

            'For문 한번 수행
            For i As Integer = 0 To stGIVMachineVersion.Length
                characters(i) = Mid(stGIVMachineVersion, i + 1, 1) '문자열 1개만 잘라
                Select Case characters(i) '문자열별 처리
                    Case "0"
                        If String.IsNullOrEmpty(version) = False Then
                            version &= characters(i)
                        End If
                    Case "1", "2", "3", "4", "5", "6", "7", "8", "9"
                        version &= characters(i)
                    Case "."
                        If dotNumberCounter < 1 Then '첫번째 들어갈 때
                            version &= characters(i)
                            dotNumberCounter += 1
                            If dotNumberCounter >= 2 Then
                                Continue For
                            End If
                        End If
                    Case "x"
                        version &= "3"
                    Case Else '숫자 및 문자들만 배열에 집어넣기
                        Continue For
                End Select
            Next
            If Double.Parse(version, CultureInfo.InvariantCulture) >= 1.0901 Then
                Return True
            End If

        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Decides from the board value of channel pNo's group whether that channel can be set. pNo is
    ''' one-based: (pNo - 1) \ 4 puts channels 1 to 4 on board 0 and 5 to 8 on board 1. A value of 0
    ''' gives False, values from 1 to 3 (and negatives) give True, and values of 4 or more follow
    ''' the per-model rules below.
    ''' </summary>
    Public Function BoadSetFlag(pNo As Integer) As Boolean
        BoadSetFlag = False
        If gStatus.OutWearing(((pNo - 1) \ 4)) >= 4 Then
            If IsDALSAVEL2Series() = True Then
                ' On DALSAVEL2 models with a board value of 4 or more, a multi-board channel is
                ' settable only as the first of its group of four (pNo Mod 4 = 1).
                If IsMultiBoardChannel(pNo) = True And pNo Mod 4 <> 1 Then Exit Function
                BoadSetFlag = True
            Else
                ' On other models the third and fourth channel of each group are refused: pNo 7
                ' gives 7 Mod 4 = 3 and returns False, while pNo 6 passes.
                If pNo Mod 4 = 0 Or pNo Mod 4 = 3 Then Exit Function
                BoadSetFlag = True
            End If
        ElseIf gStatus.OutWearing(((pNo - 1) \ 4)) = 0 Then
            Exit Function
        End If
        ' Reached for board values 1 to 3 and after the True branches above, so those paths all
        ' end with True.
        BoadSetFlag = True
    End Function

    ''' <summary>
    ''' Both tables read the board at ChannelNo \ 4, so ChannelNo 0 to 3 map to board 0, unlike the
    ''' (pNo - 1) \ 4 grouping used by BoadSetFlag.
    ''' </summary>
    Public Function DeepcolorPattern(ChannelNo As Integer) As Integer
        If IsDALSAVEL2Series() = True Then
            Return DeepcolorPatternInDALSAVEL2Series(ChannelNo)
        Else
            Return DeepcolorPatternInNormal(ChannelNo)
        End If
    End Function

    Public Function DeepcolorPatternInNormal(ChannelNo As Integer) As Integer
        ' Values 1 and 2 give 2, 4 and 5 give 1, and everything else, including 3, 6 and unset
        ' boards, gives 0.
        Select Case gStatus.OutWearing(ChannelNo \ 4)
            Case 1, 2
                Return 2
            Case 4, 5
                Return 1
            Case 3, 6
                Return 0
            Case Else
                Return 0
        End Select
    End Function
    Public Function DeepcolorPatternInDALSAVEL2Series(ChannelNo As Integer) As Integer
        ' Board values 101 to 106 give a non-zero pattern only on DALSAVEL2 models. On other models
        ' they return 0.
        Select Case gStatus.OutWearing(ChannelNo \ 4)
            Case 1, 2, 4, 5, 101, 102
                Return 2
            Case 104, 105, 106
                Return 1
            Case Else
                Return 0
        End Select
    End Function

    ''' <summary>
    ''' With no declared type and Option Strict Off, returns an Object holding a Double: the whole
    ''' part plus the fraction, e.g. "V1.09" gives 1 + 0.09 = 1.09.
    ''' </summary>
    Public Function GetVersion()
        Dim versionData As Double() = SortOutWholeNumberFromDecimal()
        GetVersion = versionData(0) + versionData(1)
    End Function
    ''' <summary>
    ''' Splits the version into the digits before the first dot and all digits after it, stored in
    ''' versionData(0) and (1); the third slot stays 0. Every dot just switches to the fraction
    ''' side, so "1.09.01" gives 1 and "0901", and GetVersion then yields 1.0901, matching the
    ''' firmware checks. Unlike those, an x counts as 2 here, and letters are skipped because no
    ''' case matches them.
    ''' </summary>
    Public Function SortOutWholeNumberFromDecimal() As Double()
        Dim characters((stGIVMachineVersion.Length)) As String '문자열 길이
        Dim versionNumber As String = String.Empty
        Dim decimalNumber As String = String.Empty
        Dim charaterExist As Boolean = False
        Dim versionData(2) As Double

        For i As Integer = 0 To stGIVMachineVersion.Length
            characters(i) = Mid(stGIVMachineVersion, i + 1, 1) '문자열 1개만 잘라
            Select Case characters(i) '문자열별 처리
                Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"
                    If charaterExist = False Then
                        versionNumber &= characters(i)
                    Else
                        decimalNumber &= characters(i)
                    End If
                Case "."
                    charaterExist = True
                    If charaterExist Then Continue For
                Case "x" 'Case Else로 해도 되지만 머리 아프니 다시 이렇게 처리
                    If charaterExist = False Then
                        versionNumber &= "2"
                    Else
                        decimalNumber &= "2"
                    End If
            End Select
        Next

        ' The digit string is converted to Double implicitly under Option Strict Off; leading
        ' zeros are kept in the string but do not change the value.
        versionData(0) = versionNumber
        versionData(1) = ConvertToDouble(decimalNumber)

        Return versionData
    End Function
    Public Function ConvertToDouble(decimalNumber As String) As Double

        ' Dividing by 10 to the number of digits turns the digits into a fraction: "09" gives 9 /
        ' 100 = 0.09 and "0901" gives 0.0901; the string is converted implicitly.
        Return decimalNumber / (10 ^ decimalNumber.Length)

    End Function
    ''' <summary>
    ''' Compares the board values stored for the groups of two one-based channels, not the group
    ''' positions, so channels on different boards that hold the same value also return True.
    ''' </summary>
    Function IsSameInputBoard(channel1 As Integer, channel2 As Integer)
        Return gStatus.InWearing(((channel1 - 1) \ 4)) = gStatus.InWearing(((channel2 - 1) \ 4))
    End Function
    ''' <summary>
    ''' Same comparison, made against the output board values.
    ''' </summary>
    Function IsSameOutputBoard(channel1 As Integer, channel2 As Integer)
        Return gStatus.OutWearing(((channel1 - 1) \ 4)) = gStatus.OutWearing(((channel2 - 1) \ 4))
    End Function

    ''' <summary>
    ''' InStr is a substring test, so "DALSAVEL-S16" already matches "DALSAVEL-S16U" and any longer name
    ''' containing it. Names without the S, such as the demo's "DALSAVEL-16", are not DALSAVEL2.
    ''' </summary>
    Public Function IsDALSAVEL2Series() As Boolean
        Return InStr(stGIVMachineName, "DALSAVEL-S16") <> 0 _
            Or InStr(stGIVMachineName, "DALSAVEL-S16U") <> 0 _
            Or InStr(stGIVMachineName, "DALSAVEL-S32") <> 0 _
            Or InStr(stGIVMachineName, "DALSAVEL-S32U") <> 0 _
            Or InStr(stGIVMachineName, "DALSAVEL-S08") <> 0 _
            Or InStr(stGIVMachineName, "DALSAVEL-S08U") <> 0 _
            Or InStr(stGIVMachineName, "DALSAVEL-S64") <> 0 _
            Or InStr(stGIVMachineName, "DALSAVEL-S08U") <> 0 _
            Or InStr(stGIVMachineName, "DALSAVEL-S64U") <> 0
    End Function
    ''' <summary>
    ''' Because of the Conditional attribute, calls to this method are left out when DEBUG is not
    ''' defined. IIf turns a null setting into an empty string before it is passed on. Both
    ''' formatting and resource lookup then follow the chosen culture, while the firmware checks
    ''' above parse with the invariant culture regardless.
    ''' </summary>
    <Conditional("DEBUG")>
    Public Sub ChangeResources()
        Dim strname As String = My.Settings.CaltureName
        Dim getString As String = IIf(String.IsNullOrEmpty(strname), "", strname)

        Thread.CurrentThread.CurrentCulture = CultureInfo.CreateSpecificCulture(getString)
        Thread.CurrentThread.CurrentUICulture = CultureInfo.CreateSpecificCulture(getString)
    End Sub
    Sub Demo(e As System.Windows.Forms.KeyEventArgs)
        gStatus.FrontPowerKey = 1

        If e.KeyData = Keys.A Then
            stGIVMachineName = "DALSAVEL-16"

            ' 전면부 전원 경우
            gStatus.FrontPowerKey = 1

            ' Only the A, E and F profiles call mPowerVisible(True).
            mPowerVisible(True)

            gInputChannelMax = 16
            gOutputChannelMax = 16
            gPresetMemoryMax = 32
            gConnectionMax = 1
            gModelType = eModelType.NORMALSERIES
            gPowerMax = 1
            gFanMax = 5
            gRowMax = 1
            gGIVFlag = True

        ElseIf e.KeyData = Keys.B Then
            stGIVMachineName = "DALSAVEL-32"
            gInputChannelMax = 32
            gOutputChannelMax = 32
            gPresetMemoryMax = 32
            gPowerMax = 2
            gFanMax = 10
            gConnectionMax = 1
            gModelType = eModelType.NORMALSERIES
            gRowMax = 2
            gGIVFlag = True

        ElseIf e.KeyData = Keys.C Then
            stGIVMachineName = "DALSAVEL-64"
            gInputChannelMax = 64
            gOutputChannelMax = 64
            gPresetMemoryMax = 32
            gConnectionMax = 1
            gModelType = eModelType.NORMALSERIES
            gPowerMax = 4
            gFanMax = 18
            gRowMax = 2
            gGIVFlag = True
        ElseIf e.KeyData = Keys.D Then
            stGIVMachineName = "DALSAVEL-08"
            gInputChannelMax = 8
            gOutputChannelMax = 8
            gPresetMemoryMax = 32
            gConnectionMax = 1
            gModelType = eModelType.NORMALSERIES
            gPowerMax = 1
            gFanMax = 5
            gRowMax = 1
            gGIVFlag = True
        ElseIf e.KeyData = Keys.E Then
            stGIVMachineName = "DALSAVEL-12UHD"
            gStatus.FrontPowerKey = 1
            mPowerVisible(True)
            gInputChannelMax = 12
            gOutputChannelMax = 12
            gPresetMemoryMax = 32
            gPowerMax = 1
            gFanMax = 5
            gConnectionMax = 1
            gModelType = eModelType.NORMALSERIES
            gRowMax = 1
            gGIVFlag = True
        ElseIf e.KeyData = Keys.F Then
            stGIVMachineName = "DALSAVEL-32UHD"
            gStatus.FrontPowerKey = 1
            mPowerVisible(True)
            gInputChannelMax = 32
            gOutputChannelMax = 32
            gPresetMemoryMax = 32
            gPowerMax = 2
            gFanMax = 10
            gConnectionMax = 1
            gModelType = eModelType.NORMALSERIES
            gRowMax = 2
            gGIVFlag = True
        ElseIf e.KeyData = Keys.G Then
            stGIVMachineName = "DALSAVEL-S16"
            gInputChannelMax = 16
            gOutputChannelMax = 16
            gPresetMemoryMax = 32
            gConnectionMax = 1
            gModelType = eModelType.NORMALSERIES
            gPowerMax = 1
            gFanMax = 5
            gRowMax = 1
            gGIVFlag = True
        ElseIf e.KeyData = Keys.H Then
            stGIVMachineName = "DALSAVEL-S32"
            gInputChannelMax = 32
            gOutputChannelMax = 32
            gPresetMemoryMax = 32
            gConnectionMax = 1
            gModelType = eModelType.NORMALSERIES
            gPowerMax = 2
            gFanMax = 5
            gRowMax = 2
            gGIVFlag = True
        ElseIf e.KeyData = Keys.I Then
            stGIVMachineName = "DALSAVEL-S16"
            gInputChannelMax = 16
            gOutputChannelMax = 16
            gPresetMemoryMax = 32
            gConnectionMax = 1

            gModelType = eModelType.NORMALSERIES
            gPowerMax = 1
            gFanMax = 5
            gRowMax = 1
            gGIVFlag = True
        End If

        ' Clearing uses the maxima just set, so indexes 0 to max - 1 of the selected model are
        ' reset before frmMainPanel redraws.
        For i As Integer = 0 To gInputChannelMax - 1
            gInput.InputPort(i).Clear()
        Next i

        For i As Integer = 0 To gInputChannelMax - 1
            gEDID.EDIDPort(i).Clear()
        Next i

        For i As Integer = 0 To gInputChannelMax - 1
            gInputTiming(i).Clear()
        Next i

        For i As Integer = 0 To gOutputChannelMax - 1
            gOutput.OutputPort(i).Clear()
        Next i

        For i As Integer = 0 To gOutputChannelMax - 1
            gOutputTiming(i).Clear()
        Next i
        frmMainPanel.DisplayMe()
    End Sub
    ''' <summary>
    ''' Keys 1 to 4 set every input board value to that number, and other keys change nothing. The
    ''' board count is gInputChannelMax / 4 as a Double: 16 channels give boards 0 to 3, and a count
    ''' of 10 gives 2.5, so the loop stops at i = 2 and fills boards 0 and 1. The Double index i - 1
    ''' is converted to Integer implicitly.
    ''' </summary>
    Public Sub SetDemoInputBoard(e As KeyEventArgs)
        If e.KeyData = Keys.D1 Then
            For i As Double = 1 To gInputChannelMax / 4
                gStatus.InWearing(i - 1) = 1
            Next
        ElseIf e.KeyData = Keys.D2 Then
            For i As Double = 1 To gInputChannelMax / 4
                gStatus.InWearing(i - 1) = 2
            Next
        ElseIf e.KeyData = Keys.D3 Then
            For i As Double = 1 To gInputChannelMax / 4
                gStatus.InWearing(i - 1) = 3
            Next
        ElseIf e.KeyData = Keys.D4 Then
            For i As Double = 1 To gInputChannelMax / 4
                gStatus.InWearing(i - 1) = 4
            Next
        End If
    End Sub

End Module
