' Converts numeric resolution codes into width and height pairs, and refreshes input and output
' timing by sending one query per active channel. Both loaders read the per-group wearing status
' in gStatus, set flags in gInputTiming or gOutputTiming, and send through GetCommandSend.
' GetCommandSend treats a query as successful only when the reply contains the exact command it
' sent.
Imports System.Data.OleDb
Imports System.Runtime.InteropServices
Imports System.Xml.Serialization
Imports VB = Microsoft.VisualBasic

Partial Module Module1


    ''' <summary>
    ''' The array has three slots, but only slots 0 and 1 are filled; slot 2 stays 0. For example,
    ''' code 15 returns {1920, 1080, 0}. Codes outside 1 to 25 return all zeros. Some codes share a
    ''' pair: 19 and 20, 21 and 22, and 23 to 25.
    ''' </summary>
    Public Function Resolution_H_V(ByVal IntResolution As Integer) As Integer()
        Dim Resolution(2) As Integer
        Try
            Select Case IntResolution
                Case 1
                    Resolution(0) = 640 : Resolution(1) = 480
                Case 2
                    Resolution(0) = 800 : Resolution(1) = 600
                Case 3
                    Resolution(0) = 1024 : Resolution(1) = 768
                Case 4
                    Resolution(0) = 1280 : Resolution(1) = 768
                Case 5
                    Resolution(0) = 1280 : Resolution(1) = 800
                Case 6
                    Resolution(0) = 1280 : Resolution(1) = 960
                Case 7
                    Resolution(0) = 1280 : Resolution(1) = 1024
                Case 8
                    Resolution(0) = 1360 : Resolution(1) = 768
                Case 9
                    Resolution(0) = 1366 : Resolution(1) = 768
                Case 10
                    Resolution(0) = 1400 : Resolution(1) = 1050
                Case 11
                    Resolution(0) = 1440 : Resolution(1) = 900
                Case 12
                    Resolution(0) = 1600 : Resolution(1) = 900
                Case 13
                    Resolution(0) = 1600 : Resolution(1) = 1200
                Case 14
                    Resolution(0) = 1680 : Resolution(1) = 1050
                Case 15
                    Resolution(0) = 1920 : Resolution(1) = 1080
                Case 16
                    Resolution(0) = 1920 : Resolution(1) = 1200
                Case 17
                    Resolution(0) = 2048 : Resolution(1) = 1152
                Case 18
                    Resolution(0) = 720 : Resolution(1) = 480
                Case 19
                    Resolution(0) = 720 : Resolution(1) = 576
                Case 20
                    Resolution(0) = 720 : Resolution(1) = 576
                Case 21
                    Resolution(0) = 1280 : Resolution(1) = 720
                Case 22
                    Resolution(0) = 1280 : Resolution(1) = 720
                Case 23
                    Resolution(0) = 1920 : Resolution(1) = 1080
                Case 24
                    Resolution(0) = 1920 : Resolution(1) = 1080
                Case 25
                    Resolution(0) = 1920 : Resolution(1) = 1080
            End Select
        Catch ex As Exception
            ' The error is only written to the console, and the array is still returned with
            ' whatever was filled before the failure.
            Console.Write(" Resolution_H_V_Error!:" & ex.Message)
        End Try

        Return Resolution
    End Function

    ''' <summary>
    ''' Channels are checked in groups of four; for example, channel index 5 reads InWearing(1).
    ''' Each Signal flag is cleared before the check. If any send fails, the function returns False
    ''' at once, so later channels keep their earlier flags.
    ''' </summary>
    Public Function LoadInputTiming_Display() As Boolean
        Dim pCmd As String
        Dim i As Integer
        LoadInputTiming_Display = False
        pCmd = "@GEF,"
        For i = 0 To gInputChannelMax - 1
            gInputTiming(i).Signal = False
            If gStatus.InWearing(i \ 4) >= 1 Then
                gInputTiming(i).Signal = True

                ' The channel number in the command is 1-based, so index 0 is sent as "@GEF,1".
                If GetCommandSend(i + 1, pCmd) = False Then Exit Function
            End If
        Next
        LoadInputTiming_Display = True
    End Function

    Public Function LoadOutputTiming_Display() As Boolean
        Dim pCmd As String
        Dim i As Integer
        Dim nSdiStatusIndex As Integer

        LoadOutputTiming_Display = False
        ' IIf and And evaluate every operand, so both checks are always called. "@GOH," is chosen
        ' only when both are True.
        pCmd = IIf(IsDALSAVEL2Series() And Is12GSDIFirmVersion(), "@GOH,", "@GOA,")
        For i = 0 To gOutputChannelMax - 1
            nSdiStatusIndex = i \ 4
            ' Output groups need a status of at least 4. The scaler flag is set before the send
            ' and stays set even if the send fails.
            If gStatus.OutWearing(nSdiStatusIndex) >= 4 Then
                gOutputTiming(i).SetScalerFlag = True
                If GetCommandSend(i + 1, pCmd) = False Then Exit Function
                ' DALSAVEL2 units get a second query per channel. A failure on either query ends the
                ' whole load.
                If IsDALSAVEL2Series() Then
                    If GetCommandSend(i + 1, "@GGM,") = False Then Exit Function
                End If
            End If
        Next
        LoadOutputTiming_Display = True
    End Function

    Public Function GetCommandSend(ByVal pCh As Integer, ByVal wMsg As String, Optional ByVal Param As String = "",
                                   Optional ByVal pTime As Integer = 3000) As Boolean
        Dim pReturn As String
        Dim pV As Integer
        GetCommandSend = False
        If Param <> "" Then Param = "," & Param
        wMsg = wMsg & pCh & Param
        pReturn = mSendMessage(wMsg, True, pTime)
        ' InStr returns 0 when the sent text does not appear in the reply, and that case is
        ' reported as failure.
        pV = InStr(pReturn, wMsg)
        If pV <> 0 Then GetCommandSend = True
    End Function

End Module
