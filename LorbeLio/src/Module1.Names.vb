Option Strict Off
Option Explicit On

Partial Module Module1

    '入力ボード種別 (gStatus.InWearing)
    Public Const WEAR_FD12L As Integer = 1
    Public Const WEAR_FD14H As Integer = 4
    Public Const WEAR_FD12UL As Integer = 104
    Public Const WEAR_FS08 As Integer = 108

    'gTaskFlag / gSetFlag の添字
    Public Enum eTask
        ''' <summary>
        ''' Each member aliases its task constant, so eTask.frmEtc and TASK_KEYLOCK index the same
        ''' gTaskFlag slot.
        ''' </summary>
        frmEtc = TASK_KEYLOCK
    End Enum

    Public Enum eTaskFlag
        SaveAllSettings = TASK_PRESETMEMORY_SAVE
    End Enum

    Public Enum SettingFlags
        PresetMemory = TASK_PRESETMEMORY_EDIT
    End Enum

    Public Enum SubFormLoadFlag
        ''' <summary>
        ''' Nothing is a keyword, so the member name needs brackets.
        ''' </summary>
        [Nothing] = 0
        Loaded = 2
    End Enum

    'gOthers.KeyLock の添字 (@SLM,ch,menu,preset)
    Public Enum eKeyLock
        ''' <summary>
        ''' The members take 0, 1 and 2 by default, and these are KeyLock indexes, so reordering
        ''' them changes which lock each one reads.
        ''' </summary>
        Channel
        Menu
        PESETLoad
    End Enum

    'gModelType
    Public Enum eModelType
        NORMALSERIES = MODEL_VIDEO_AUDIO
    End Enum

    Public Enum ModelTypes
        ''' <summary>
        ''' DALSAVEL0606 shares its value with eModelType.NORMALSERIES, so the two compare equal
        ''' once converted to Integer.
        ''' </summary>
        DALSAVEL0606 = MODEL_VIDEO_AUDIO
        DALSAVEL0606V = MODEL_VIDEO
        DALSAVEL0606A = MODEL_AUDIO
    End Enum

    Public Enum SwitchingModes
        VA = SWITCHING_MODE_VA
        VIDEO = SWITCHING_MODE_V
        AUDIO = SWITCHING_MODE_A
    End Enum

    'stCheck / stName の添字
    Public Enum CheckItems
        VAOnly = DISPLAY_SWITCHING_MODE
        ShowUserButtonInDALSAVEL0606S = DISPLAY_PRESETMEMORY_START
        ShowUserButtonInDALSAVEL0606SX = DISPLAY_CROSSPOINTMEMORY_START
    End Enum

    Public Enum NameItems
        SelectModeNameInDALSAVEL0606S = NAME_PRESETMEMORY_START
        SelectModeNameInDALSAVEL0606SX = NAME_CROSSPOINTMEMORY_START
        ''' <summary>
        ''' Both delimiters equal 2, so converting 2 back to a NameItems name cannot tell them
        ''' apart.
        ''' </summary>
        UserButtonDelimiterInDALSAVEL0606S = 2
        UserButtonDelimiterInDALSAVEL0606SX = 2
    End Enum

    'クロスポイント表示グリッド (IN, Video, Audio の3列で1組)
    Public Enum TableColumn
        ''' <summary>
        ''' IN, VIDEO and AUDIO are 0 to 2, and COLUMN_NUMBER is 3, the width of one set. For
        ''' example, grid column 7 gives 7 Mod 3 = 1, which is VIDEO.
        ''' </summary>
        [IN]
        VIDEO
        AUDIO
        COLUMN_NUMBER
    End Enum

    Public Enum RowColumn
        ONE = 1
        TWO
        THREE
    End Enum

    '出力チャンネル総数
    Public Enum CH_TOTAL
        Eight = 8
        TWELVE = 12
        SIXTEEN = 16
        THIRTYTWO = 32
        ''' <summary>
        ''' 64 matches the 64-entry port arrays, and 64 / 4 gives the 16 boards that
        ''' SetDemoOutputBoard fills.
        ''' </summary>
        One_Core = 64
    End Enum

    'mDisplayOutput の pVideoAudioFlag
    Public Enum IOType
        ''' <summary>
        ''' Here VIDEO is 0, while TableColumn.VIDEO is 1.
        ''' </summary>
        VIDEO
        AUDIO
    End Enum

    Public Enum LogicalChannelNumber
        Off
    End Enum

    'gStatus.FrontPowerKey
    Public Enum OnOff
        OFF
    End Enum

    'SDIInputSettingPanel.SDIDualStreamSelect (cmbSDIDualStream の添字 + 1)
    Public Enum DualStreamSelect
        Primary = 1
    End Enum

    '出力ボード種別 (gStatus.OutWearing)
    Public Enum ModuleType
        ''' <summary>
        ''' SetDemoOutputBoard keys 1 to 4 write the values 1 to 4. Key 4 also raises SetScalerFlag.
        ''' </summary>
        DVI_OUT_BOARD = 1
        SDI_OUT_BOARD = 2
        OPTICALFIBER_OUT_BOARD = 3
        HDMI_OUT_BOARD = 4
        HDMI_2_OUT_BOARD = 5
        MULTI_OUT_BOARD = 6
        HDMI_2_4K60_OUT_BOARD = 101
        HDMI_4K60_IN_OUT_BOARD = 102
        HDMI_4K60_OUT_BOARD = 104
        HDMI_4K60_IN_HDCP2_OUT_BOARD = 105
        MULTI_4K_OUT_BOARD = 106
        MULTI_12G_SDI_OUT_BOARD = 107
        HDMI_4K60_SDI_OUT_BOARD = 108
    End Enum

End Module
