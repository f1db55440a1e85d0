Option Strict On
Option Explicit On

Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("LorbeLio.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        Friend ReadOnly Property _3G_SDI() As String
            Get
                Return ResourceManager.GetString("_3G-SDI", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _4K30HDBaseT() As String
            Get
                Return ResourceManager.GetString("_4K30HDBaseT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _4K30HDMIOrDVI() As String
            Get
                Return ResourceManager.GetString("_4K30HDMIOrDVI", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _4K60HDBaseT() As String
            Get
                Return ResourceManager.GetString("_4K60HDBaseT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _4K60HDBaseTScanConvert() As String
            Get
                Return ResourceManager.GetString("_4K60HDBaseTScanConvert", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _4K60HDMIOrDVI() As String
            Get
                Return ResourceManager.GetString("_4K60HDMIOrDVI", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _4K60HDMIOrDVIScanConvert() As String
            Get
                Return ResourceManager.GetString("_4K60HDMIOrDVIScanConvert", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _Long() As String
            Get
                Return ResourceManager.GetString("Long", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _Short() As String
            Get
                Return ResourceManager.GetString("Short", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property _Single() As String
            Get
                Return ResourceManager.GetString("Single", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Analog() As String
            Get
                Return ResourceManager.GetString("Analog", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property AnalogAudioInOut4() As String
            Get
                Return ResourceManager.GetString("AnalogAudioInOut4", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property AnalogAudioOut12() As String
            Get
                Return ResourceManager.GetString("AnalogAudioOut12", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property AudioBoard() As String
            Get
                Return ResourceManager.GetString("AudioBoard", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property BackColor() As String
            Get
                Return ResourceManager.GetString("BackColor", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Bitmap1() As String
            Get
                Return ResourceManager.GetString("Bitmap1", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Bitmap2() As String
            Get
                Return ResourceManager.GetString("Bitmap2", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Bitmap3() As String
            Get
                Return ResourceManager.GetString("Bitmap3", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Bitmap4() As String
            Get
                Return ResourceManager.GetString("Bitmap4", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CompleteWriteFile() As String
            Get
                Return ResourceManager.GetString("CompleteWriteFile", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CrossPoinrMemoryNamelowerrow() As String
            Get
                Return ResourceManager.GetString("CrossPoinrMemoryNamelowerrow", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CrossPointMemory() As String
            Get
                Return ResourceManager.GetString("CrossPointMemory", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CrossPointMemoryNameDALSAVEL() As String
            Get
                Return ResourceManager.GetString("CrossPointMemoryNameDALSAVEL", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CrossPointMemoryNameSettingFile() As String
            Get
                Return ResourceManager.GetString("CrossPointMemoryNameSettingFile", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CrossPointMemoryNameupperrow() As String
            Get
                Return ResourceManager.GetString("CrossPointMemoryNameupperrow", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property CrossPontMemoryList() As String
            Get
                Return ResourceManager.GetString("CrossPontMemoryList", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DanteInOut64() As String
            Get
                Return ResourceManager.GetString("DanteInOut64", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DisplayCrossPointMemory() As String
            Get
                Return ResourceManager.GetString("DisplayCrossPointMemory", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DisplayPresetMemory() As String
            Get
                Return ResourceManager.GetString("DisplayPresetMemory", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Dual3G() As String
            Get
                Return ResourceManager.GetString("Dual3G", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Dual6G() As String
            Get
                Return ResourceManager.GetString("Dual6G", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Edit() As String
            Get
                Return ResourceManager.GetString("Edit", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property EditCrossPointMemory() As String
            Get
                Return ResourceManager.GetString("EditCrossPointMemory", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property EditPresetMemory() As String
            Get
                Return ResourceManager.GetString("EditPresetMemory", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DALSAVEL2SeriesAudioMuteOff() As String
            Get
                Return ResourceManager.GetString("DALSAVEL2SeriesAudioMuteOff", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DALSAVEL2SeriesAudioMuteOn() As String
            Get
                Return ResourceManager.GetString("DALSAVEL2SeriesAudioMuteOn", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DALSAVEL2SeriesHDCPOutputDisable() As String
            Get
                Return ResourceManager.GetString("DALSAVEL2SeriesHDCPOutputDisable", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DALSAVEL2SeriesHDCPOutputHDCP1_4() As String
            Get
                Return ResourceManager.GetString("DALSAVEL2SeriesHDCPOutputHDCP1_4", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property DALSAVEL2SeriesHDCPOutputInputOnly() As String
            Get
                Return ResourceManager.GetString("DALSAVEL2SeriesHDCPOutputInputOnly", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property FollowPID() As String
            Get
                Return ResourceManager.GetString("FollowPID", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property HDBaseTScanConvert() As String
            Get
                Return ResourceManager.GetString("HDBaseTScanConvert", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property HDMIOrDVIScanConvert() As String
            Get
                Return ResourceManager.GetString("HDMIOrDVIScanConvert", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property IllegalValue() As String
            Get
                Return ResourceManager.GetString("IllegalValue", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property LoadCrossPointMemory() As String
            Get
                Return ResourceManager.GetString("LoadCrossPointMemory", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property LoadPresetMemory() As String
            Get
                Return ResourceManager.GetString("LoadPresetMemory", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Mid() As String
            Get
                Return ResourceManager.GetString("Mid", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property MultiWindowBoard() As String
            Get
                Return ResourceManager.GetString("MultiWindowBoard", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property OFF() As String
            Get
                Return ResourceManager.GetString("OFF", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property OutputAspectResolution() As String
            Get
                Return ResourceManager.GetString("OutputAspectResolution", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property PresetMemoryList() As String
            Get
                Return ResourceManager.GetString("PresetMemoryList", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property PresetMemoryNameDALSAVEL() As String
            Get
                Return ResourceManager.GetString("PresetMemoryNameDALSAVEL", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property PresetMemoryNamelowerrow() As String
            Get
                Return ResourceManager.GetString("PresetMemoryNamelowerrow", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property PresetMemoryNameSettingFile() As String
            Get
                Return ResourceManager.GetString("PresetMemoryNameSettingFile", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property PresetMemoryNameupperrow() As String
            Get
                Return ResourceManager.GetString("PresetMemoryNameupperrow", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property Quad() As String
            Get
                Return ResourceManager.GetString("Quad", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SaveCrossPointMemory() As String
            Get
                Return ResourceManager.GetString("SaveCrossPointMemory", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SaveOfCrossPointMemory() As String
            Get
                Return ResourceManager.GetString("SaveOfCrossPointMemory", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SaveOfPresetMemory() As String
            Get
                Return ResourceManager.GetString("SaveOfPresetMemory", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SaveOfPresetMemoryFull() As String
            Get
                Return ResourceManager.GetString("SaveOfPresetMemoryFull", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SavePresetMemory() As String
            Get
                Return ResourceManager.GetString("SavePresetMemory", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SDI12GBoard() As String
            Get
                Return ResourceManager.GetString("SDI12GBoard", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property SDVoEBoard() As String
            Get
                Return ResourceManager.GetString("SDVoEBoard", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_155() As String
            Get
                Return ResourceManager.GetString("STR_155", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_AAC() As String
            Get
                Return ResourceManager.GetString("STR_AAC", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_AC3() As String
            Get
                Return ResourceManager.GetString("STR_AC3", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_ALL() As String
            Get
                Return ResourceManager.GetString("STR_ALL", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_ALLOUT() As String
            Get
                Return ResourceManager.GetString("STR_ALLOUT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_ALWAYS() As String
            Get
                Return ResourceManager.GetString("STR_ALWAYS", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_ALWAYS_NO_SCDC() As String
            Get
                Return ResourceManager.GetString("STR_ALWAYS_NO_SCDC", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_ALWAYS_SCDC() As String
            Get
                Return ResourceManager.GetString("STR_ALWAYS_SCDC", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_Aspect_Auto() As String
            Get
                Return ResourceManager.GetString("STR_Aspect_Auto", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_AUDIO() As String
            Get
                Return ResourceManager.GetString("STR_AUDIO", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_AUTO() As String
            Get
                Return ResourceManager.GetString("STR_AUTO", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_BIT() As String
            Get
                Return ResourceManager.GetString("STR_BIT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_BMP() As String
            Get
                Return ResourceManager.GetString("STR_BMP", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_BMP_L() As String
            Get
                Return ResourceManager.GetString("STR_BMP_L", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_BOARDSTATUS() As String
            Get
                Return ResourceManager.GetString("STR_BOARDSTATUS", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_BYTE() As String
            Get
                Return ResourceManager.GetString("STR_BYTE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_CH() As String
            Get
                Return ResourceManager.GetString("STR_CH", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_CHANNEL() As String
            Get
                Return ResourceManager.GetString("STR_CHANNEL", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_CLR_SET() As String
            Get
                Return ResourceManager.GetString("STR_CLR_SET", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_CMD() As String
            Get
                Return ResourceManager.GetString("STR_CMD", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_CMD_LNK() As String
            Get
                Return ResourceManager.GetString("STR_CMD_LNK", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_CMD_LONG() As String
            Get
                Return ResourceManager.GetString("STR_CMD_LONG", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_CMD_SHORT() As String
            Get
                Return ResourceManager.GetString("STR_CMD_SHORT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_CMD_UN_LOCK() As String
            Get
                Return ResourceManager.GetString("STR_CMD_UN_LOCK", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_COPY() As String
            Get
                Return ResourceManager.GetString("STR_COPY", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_CRS_PNT() As String
            Get
                Return ResourceManager.GetString("STR_CRS_PNT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_DATA() As String
            Get
                Return ResourceManager.GetString("STR_DATA", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_DEGITALSC() As String
            Get
                Return ResourceManager.GetString("STR_DEGITALSC", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_DIGITAL() As String
            Get
                Return ResourceManager.GetString("STR_DIGITAL", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_DISABLE() As String
            Get
                Return ResourceManager.GetString("STR_DISABLE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_DISPLAY() As String
            Get
                Return ResourceManager.GetString("STR_DISPLAY", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_DISPLAYPOWER() As String
            Get
                Return ResourceManager.GetString("STR_DISPLAYPOWER", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_Dolby() As String
            Get
                Return ResourceManager.GetString("STR_Dolby", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_DolbyTrueHD() As String
            Get
                Return ResourceManager.GetString("STR_DolbyTrueHD", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_DOT() As String
            Get
                Return ResourceManager.GetString("STR_DOT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_DOWN_MIN() As String
            Get
                Return ResourceManager.GetString("STR_DOWN_MIN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_DTS() As String
            Get
                Return ResourceManager.GetString("STR_DTS", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_DTS_HD() As String
            Get
                Return ResourceManager.GetString("STR_DTS_HD", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_DVI() As String
            Get
                Return ResourceManager.GetString("STR_DVI", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_EDID() As String
            Get
                Return ResourceManager.GetString("STR_EDID", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_EDIDFDX1() As String
            Get
                Return ResourceManager.GetString("STR_EDIDFDX1", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_EDIDFDX2() As String
            Get
                Return ResourceManager.GetString("STR_EDIDFDX2", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_EDIDFDX3() As String
            Get
                Return ResourceManager.GetString("STR_EDIDFDX3", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_EDIDFDX4() As String
            Get
                Return ResourceManager.GetString("STR_EDIDFDX4", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_EDIDFDX5() As String
            Get
                Return ResourceManager.GetString("STR_EDIDFDX5", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_ENABLE() As String
            Get
                Return ResourceManager.GetString("STR_ENABLE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_EQULAIZER() As String
            Get
                Return ResourceManager.GetString("STR_EQULAIZER", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_ERROR() As String
            Get
                Return ResourceManager.GetString("STR_ERROR", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_ERROR_NO_SCDC() As String
            Get
                Return ResourceManager.GetString("STR_ERROR_NO_SCDC", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_ERROR_SCDC() As String
            Get
                Return ResourceManager.GetString("STR_ERROR_SCDC", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_EXEC() As String
            Get
                Return ResourceManager.GetString("STR_EXEC", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_EXTERNAL() As String
            Get
                Return ResourceManager.GetString("STR_EXTERNAL", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_FAN() As String
            Get
                Return ResourceManager.GetString("STR_FAN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_FRONT() As String
            Get
                Return ResourceManager.GetString("STR_FRONT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_FRONTPOWERKEY() As String
            Get
                Return ResourceManager.GetString("STR_FRONTPOWERKEY", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_FULL() As String
            Get
                Return ResourceManager.GetString("STR_FULL", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_Group() As String
            Get
                Return ResourceManager.GetString("STR_Group", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_HDC() As String
            Get
                Return ResourceManager.GetString("STR_HDC", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_HDCP() As String
            Get
                Return ResourceManager.GetString("STR_HDCP", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_HDCP1_4() As String
            Get
                Return ResourceManager.GetString("STR_HDCP1_4", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_HDCP2_2() As String
            Get
                Return ResourceManager.GetString("STR_HDCP2_2", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_HDCPDisable() As String
            Get
                Return ResourceManager.GetString("STR_HDCPDisable", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_HDCSC() As String
            Get
                Return ResourceManager.GetString("STR_HDCSC", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_HDMI420() As String
            Get
                Return ResourceManager.GetString("STR_HDMI420", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_HDMI422() As String
            Get
                Return ResourceManager.GetString("STR_HDMI422", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_HDMI444() As String
            Get
                Return ResourceManager.GetString("STR_HDMI444", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_HDMIMODE() As String
            Get
                Return ResourceManager.GetString("STR_HDMIMODE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_HDMIRGB() As String
            Get
                Return ResourceManager.GetString("STR_HDMIRGB", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_HIGH() As String
            Get
                Return ResourceManager.GetString("STR_HIGH", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_HPDMASK() As String
            Get
                Return ResourceManager.GetString("STR_HPDMASK", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_IN() As String
            Get
                Return ResourceManager.GetString("STR_IN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_INPUT_TIMMING() As String
            Get
                Return ResourceManager.GetString("STR_INPUT_TIMMING", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_LAN_Transmission_Critical() As String
            Get
                Return ResourceManager.GetString("STR_LAN_Transmission_Critical", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_LINE() As String
            Get
                Return ResourceManager.GetString("STR_LINE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_LINEAR_PCM() As String
            Get
                Return ResourceManager.GetString("STR_LINEAR_PCM", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_LOAD() As String
            Get
                Return ResourceManager.GetString("STR_LOAD", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_LOCK() As String
            Get
                Return ResourceManager.GetString("STR_LOCK", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_LOW() As String
            Get
                Return ResourceManager.GetString("STR_LOW", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_MAIN_PANEL() As String
            Get
                Return ResourceManager.GetString("STR_MAIN_PANEL", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_MASTER_CNTL() As String
            Get
                Return ResourceManager.GetString("STR_MASTER_CNTL", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_MEDIUM() As String
            Get
                Return ResourceManager.GetString("STR_MEDIUM", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_MEM() As String
            Get
                Return ResourceManager.GetString("STR_MEM", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_MENU() As String
            Get
                Return ResourceManager.GetString("STR_MENU", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_MIC() As String
            Get
                Return ResourceManager.GetString("STR_MIC", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_MIDDLE() As String
            Get
                Return ResourceManager.GetString("STR_MIDDLE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_MODEL() As String
            Get
                Return ResourceManager.GetString("STR_MODEL", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_MS() As String
            Get
                Return ResourceManager.GetString("STR_MS", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_MUTE() As String
            Get
                Return ResourceManager.GetString("STR_MUTE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_NG() As String
            Get
                Return ResourceManager.GetString("STR_NG", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_NO_CONTROL() As String
            Get
                Return ResourceManager.GetString("STR_NO_CONTROL", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_NODEVICE() As String
            Get
                Return ResourceManager.GetString("STR_NODEVICE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_NONE() As String
            Get
                Return ResourceManager.GetString("STR_NONE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_NOT_USE() As String
            Get
                Return ResourceManager.GetString("STR_NOT_USE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_OFF() As String
            Get
                Return ResourceManager.GetString("STR_OFF", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_OFF_HDMI() As String
            Get
                Return ResourceManager.GetString("STR_OFF_HDMI", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_OFF_LM() As String
            Get
                Return ResourceManager.GetString("STR_OFF_LM", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_OK() As String
            Get
                Return ResourceManager.GetString("STR_OK", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_ON() As String
            Get
                Return ResourceManager.GetString("STR_ON", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_ON_LM() As String
            Get
                Return ResourceManager.GetString("STR_ON_LM", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_OPT() As String
            Get
                Return ResourceManager.GetString("STR_OPT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_OPTSC() As String
            Get
                Return ResourceManager.GetString("STR_OPTSC", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_OUT() As String
            Get
                Return ResourceManager.GetString("STR_OUT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_OUT_LM() As String
            Get
                Return ResourceManager.GetString("STR_OUT_LM", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_OUTPUTMODE() As String
            Get
                Return ResourceManager.GetString("STR_OUTPUTMODE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_PARALLEL() As String
            Get
                Return ResourceManager.GetString("STR_PARALLEL", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_PINNO() As String
            Get
                Return ResourceManager.GetString("STR_PINNO", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_PIXEL() As String
            Get
                Return ResourceManager.GetString("STR_PIXEL", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_PLANE_A() As String
            Get
                Return ResourceManager.GetString("STR_PLANE_A", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_PLANE_B() As String
            Get
                Return ResourceManager.GetString("STR_PLANE_B", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_POWER() As String
            Get
                Return ResourceManager.GetString("STR_POWER", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_POWEROFF() As String
            Get
                Return ResourceManager.GetString("STR_POWEROFF", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_PRESET_CMD() As String
            Get
                Return ResourceManager.GetString("STR_PRESET_CMD", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_PRESET_MEMORY() As String
            Get
                Return ResourceManager.GetString("STR_PRESET_MEMORY", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_PTN() As String
            Get
                Return ResourceManager.GetString("STR_PTN", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_PTN_LONG() As String
            Get
                Return ResourceManager.GetString("STR_PTN_LONG", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_RECV_CMD() As String
            Get
                Return ResourceManager.GetString("STR_RECV_CMD", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_RETRY() As String
            Get
                Return ResourceManager.GetString("STR_RETRY", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_RGB() As String
            Get
                Return ResourceManager.GetString("STR_RGB", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_RS_Transmission_Reciev() As String
            Get
                Return ResourceManager.GetString("STR_RS_Transmission_Reciev", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_RS_Transmission_Send() As String
            Get
                Return ResourceManager.GetString("STR_RS_Transmission_Send", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_SAVE() As String
            Get
                Return ResourceManager.GetString("STR_SAVE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_SDI() As String
            Get
                Return ResourceManager.GetString("STR_SDI", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_SEC() As String
            Get
                Return ResourceManager.GetString("STR_SEC", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_SELECT() As String
            Get
                Return ResourceManager.GetString("STR_SELECT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_SIGNALCHECK() As String
            Get
                Return ResourceManager.GetString("STR_SIGNALCHECK", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_SignalError() As String
            Get
                Return ResourceManager.GetString("STR_SignalError", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_Slave() As String
            Get
                Return ResourceManager.GetString("STR_Slave", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_SLOTSTATUS() As String
            Get
                Return ResourceManager.GetString("STR_SLOTSTATUS", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_SOCKET() As String
            Get
                Return ResourceManager.GetString("STR_SOCKET", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_SPEAKER() As String
            Get
                Return ResourceManager.GetString("STR_SPEAKER", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_STOP() As String
            Get
                Return ResourceManager.GetString("STR_STOP", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_Stream1() As String
            Get
                Return ResourceManager.GetString("STR_Stream1", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_Stream2() As String
            Get
                Return ResourceManager.GetString("STR_Stream2", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_SWITCH() As String
            Get
                Return ResourceManager.GetString("STR_SWITCH", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_SWITCHER() As String
            Get
                Return ResourceManager.GetString("STR_SWITCHER", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_SWITCHING_MODE() As String
            Get
                Return ResourceManager.GetString("STR_SWITCHING_MODE", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_SYSTEM_NAME() As String
            Get
                Return ResourceManager.GetString("STR_SYSTEM_NAME", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_TALLY() As String
            Get
                Return ResourceManager.GetString("STR_TALLY", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_Transmission_Critical() As String
            Get
                Return ResourceManager.GetString("STR_Transmission_Critical", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_UP_MAX() As String
            Get
                Return ResourceManager.GetString("STR_UP_MAX", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_VIDEO() As String
            Get
                Return ResourceManager.GetString("STR_VIDEO", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_VIDEO_AUDIO() As String
            Get
                Return ResourceManager.GetString("STR_VIDEO_AUDIO", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_WND() As String
            Get
                Return ResourceManager.GetString("STR_WND", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_WND_PTN_LONG() As String
            Get
                Return ResourceManager.GetString("STR_WND_PTN_LONG", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR_WXGA_SELECT() As String
            Get
                Return ResourceManager.GetString("STR_WXGA_SELECT", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR000() As String
            Get
                Return ResourceManager.GetString("STR000", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR001() As String
            Get
                Return ResourceManager.GetString("STR001", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR002() As String
            Get
                Return ResourceManager.GetString("STR002", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR003() As String
            Get
                Return ResourceManager.GetString("STR003", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR004() As String
            Get
                Return ResourceManager.GetString("STR004", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR005() As String
            Get
                Return ResourceManager.GetString("STR005", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR006() As String
            Get
                Return ResourceManager.GetString("STR006", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR007() As String
            Get
                Return ResourceManager.GetString("STR007", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR008() As String
            Get
                Return ResourceManager.GetString("STR008", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR009() As String
            Get
                Return ResourceManager.GetString("STR009", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR010() As String
            Get
                Return ResourceManager.GetString("STR010", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR011() As String
            Get
                Return ResourceManager.GetString("STR011", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR012() As String
            Get
                Return ResourceManager.GetString("STR012", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR013() As String
            Get
                Return ResourceManager.GetString("STR013", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR014() As String
            Get
                Return ResourceManager.GetString("STR014", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR015() As String
            Get
                Return ResourceManager.GetString("STR015", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR016() As String
            Get
                Return ResourceManager.GetString("STR016", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR017() As String
            Get
                Return ResourceManager.GetString("STR017", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR018() As String
            Get
                Return ResourceManager.GetString("STR018", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR019() As String
            Get
                Return ResourceManager.GetString("STR019", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR020() As String
            Get
                Return ResourceManager.GetString("STR020", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR021() As String
            Get
                Return ResourceManager.GetString("STR021", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR022() As String
            Get
                Return ResourceManager.GetString("STR022", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR023() As String
            Get
                Return ResourceManager.GetString("STR023", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR024() As String
            Get
                Return ResourceManager.GetString("STR024", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR025() As String
            Get
                Return ResourceManager.GetString("STR025", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR026() As String
            Get
                Return ResourceManager.GetString("STR026", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR027() As String
            Get
                Return ResourceManager.GetString("STR027", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR028() As String
            Get
                Return ResourceManager.GetString("STR028", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR029() As String
            Get
                Return ResourceManager.GetString("STR029", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR030() As String
            Get
                Return ResourceManager.GetString("STR030", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR031() As String
            Get
                Return ResourceManager.GetString("STR031", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR032() As String
            Get
                Return ResourceManager.GetString("STR032", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR033() As String
            Get
                Return ResourceManager.GetString("STR033", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR034() As String
            Get
                Return ResourceManager.GetString("STR034", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR035() As String
            Get
                Return ResourceManager.GetString("STR035", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR036() As String
            Get
                Return ResourceManager.GetString("STR036", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR037() As String
            Get
                Return ResourceManager.GetString("STR037", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR038() As String
            Get
                Return ResourceManager.GetString("STR038", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR039() As String
            Get
                Return ResourceManager.GetString("STR039", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR040() As String
            Get
                Return ResourceManager.GetString("STR040", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR041() As String
            Get
                Return ResourceManager.GetString("STR041", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR042() As String
            Get
                Return ResourceManager.GetString("STR042", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR043() As String
            Get
                Return ResourceManager.GetString("STR043", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR044() As String
            Get
                Return ResourceManager.GetString("STR044", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR045() As String
            Get
                Return ResourceManager.GetString("STR045", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR046() As String
            Get
                Return ResourceManager.GetString("STR046", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR047() As String
            Get
                Return ResourceManager.GetString("STR047", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR048() As String
            Get
                Return ResourceManager.GetString("STR048", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR049() As String
            Get
                Return ResourceManager.GetString("STR049", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR050() As String
            Get
                Return ResourceManager.GetString("STR050", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR051() As String
            Get
                Return ResourceManager.GetString("STR051", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR052() As String
            Get
                Return ResourceManager.GetString("STR052", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR053() As String
            Get
                Return ResourceManager.GetString("STR053", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR054() As String
            Get
                Return ResourceManager.GetString("STR054", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR055() As String
            Get
                Return ResourceManager.GetString("STR055", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR056() As String
            Get
                Return ResourceManager.GetString("STR056", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR057() As String
            Get
                Return ResourceManager.GetString("STR057", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR058() As String
            Get
                Return ResourceManager.GetString("STR058", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR059() As String
            Get
                Return ResourceManager.GetString("STR059", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR060() As String
            Get
                Return ResourceManager.GetString("STR060", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR061() As String
            Get
                Return ResourceManager.GetString("STR061", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR062() As String
            Get
                Return ResourceManager.GetString("STR062", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR063() As String
            Get
                Return ResourceManager.GetString("STR063", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR064() As String
            Get
                Return ResourceManager.GetString("STR064", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR065() As String
            Get
                Return ResourceManager.GetString("STR065", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR066() As String
            Get
                Return ResourceManager.GetString("STR066", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR067() As String
            Get
                Return ResourceManager.GetString("STR067", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR068() As String
            Get
                Return ResourceManager.GetString("STR068", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR069() As String
            Get
                Return ResourceManager.GetString("STR069", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR070() As String
            Get
                Return ResourceManager.GetString("STR070", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR071() As String
            Get
                Return ResourceManager.GetString("STR071", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR072() As String
            Get
                Return ResourceManager.GetString("STR072", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR073() As String
            Get
                Return ResourceManager.GetString("STR073", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR074() As String
            Get
                Return ResourceManager.GetString("STR074", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR075() As String
            Get
                Return ResourceManager.GetString("STR075", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR076() As String
            Get
                Return ResourceManager.GetString("STR076", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR077() As String
            Get
                Return ResourceManager.GetString("STR077", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR078() As String
            Get
                Return ResourceManager.GetString("STR078", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR079() As String
            Get
                Return ResourceManager.GetString("STR079", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR080() As String
            Get
                Return ResourceManager.GetString("STR080", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR081() As String
            Get
                Return ResourceManager.GetString("STR081", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR082() As String
            Get
                Return ResourceManager.GetString("STR082", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR083() As String
            Get
                Return ResourceManager.GetString("STR083", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR084() As String
            Get
                Return ResourceManager.GetString("STR084", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR085() As String
            Get
                Return ResourceManager.GetString("STR085", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR086() As String
            Get
                Return ResourceManager.GetString("STR086", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR087() As String
            Get
                Return ResourceManager.GetString("STR087", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR088() As String
            Get
                Return ResourceManager.GetString("STR088", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR089() As String
            Get
                Return ResourceManager.GetString("STR089", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR090() As String
            Get
                Return ResourceManager.GetString("STR090", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR091() As String
            Get
                Return ResourceManager.GetString("STR091", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR092() As String
            Get
                Return ResourceManager.GetString("STR092", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR093() As String
            Get
                Return ResourceManager.GetString("STR093", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR094() As String
            Get
                Return ResourceManager.GetString("STR094", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR095() As String
            Get
                Return ResourceManager.GetString("STR095", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR096() As String
            Get
                Return ResourceManager.GetString("STR096", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR097() As String
            Get
                Return ResourceManager.GetString("STR097", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR098() As String
            Get
                Return ResourceManager.GetString("STR098", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR099() As String
            Get
                Return ResourceManager.GetString("STR099", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR100() As String
            Get
                Return ResourceManager.GetString("STR100", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR101() As String
            Get
                Return ResourceManager.GetString("STR101", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR102() As String
            Get
                Return ResourceManager.GetString("STR102", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR103() As String
            Get
                Return ResourceManager.GetString("STR103", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR104() As String
            Get
                Return ResourceManager.GetString("STR104", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR105() As String
            Get
                Return ResourceManager.GetString("STR105", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR106() As String
            Get
                Return ResourceManager.GetString("STR106", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR107() As String
            Get
                Return ResourceManager.GetString("STR107", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR108() As String
            Get
                Return ResourceManager.GetString("STR108", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR109() As String
            Get
                Return ResourceManager.GetString("STR109", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR110() As String
            Get
                Return ResourceManager.GetString("STR110", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR111() As String
            Get
                Return ResourceManager.GetString("STR111", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR112() As String
            Get
                Return ResourceManager.GetString("STR112", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR113() As String
            Get
                Return ResourceManager.GetString("STR113", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR114() As String
            Get
                Return ResourceManager.GetString("STR114", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR115() As String
            Get
                Return ResourceManager.GetString("STR115", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR116() As String
            Get
                Return ResourceManager.GetString("STR116", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR117() As String
            Get
                Return ResourceManager.GetString("STR117", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR118() As String
            Get
                Return ResourceManager.GetString("STR118", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR119() As String
            Get
                Return ResourceManager.GetString("STR119", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR120() As String
            Get
                Return ResourceManager.GetString("STR120", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR121() As String
            Get
                Return ResourceManager.GetString("STR121", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR122() As String
            Get
                Return ResourceManager.GetString("STR122", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR123() As String
            Get
                Return ResourceManager.GetString("STR123", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR124() As String
            Get
                Return ResourceManager.GetString("STR124", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR125() As String
            Get
                Return ResourceManager.GetString("STR125", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR126() As String
            Get
                Return ResourceManager.GetString("STR126", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR127() As String
            Get
                Return ResourceManager.GetString("STR127", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR128() As String
            Get
                Return ResourceManager.GetString("STR128", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR129() As String
            Get
                Return ResourceManager.GetString("STR129", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR130() As String
            Get
                Return ResourceManager.GetString("STR130", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR131() As String
            Get
                Return ResourceManager.GetString("STR131", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR132() As String
            Get
                Return ResourceManager.GetString("STR132", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR133() As String
            Get
                Return ResourceManager.GetString("STR133", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR134() As String
            Get
                Return ResourceManager.GetString("STR134", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR135() As String
            Get
                Return ResourceManager.GetString("STR135", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR136() As String
            Get
                Return ResourceManager.GetString("STR136", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR137() As String
            Get
                Return ResourceManager.GetString("STR137", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR138() As String
            Get
                Return ResourceManager.GetString("STR138", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR139() As String
            Get
                Return ResourceManager.GetString("STR139", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR140() As String
            Get
                Return ResourceManager.GetString("STR140", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR141() As String
            Get
                Return ResourceManager.GetString("STR141", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR142() As String
            Get
                Return ResourceManager.GetString("STR142", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR143() As String
            Get
                Return ResourceManager.GetString("STR143", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR144() As String
            Get
                Return ResourceManager.GetString("STR144", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR145() As String
            Get
                Return ResourceManager.GetString("STR145", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR146() As String
            Get
                Return ResourceManager.GetString("STR146", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR147() As String
            Get
                Return ResourceManager.GetString("STR147", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR148() As String
            Get
                Return ResourceManager.GetString("STR148", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR149() As String
            Get
                Return ResourceManager.GetString("STR149", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR150() As String
            Get
                Return ResourceManager.GetString("STR150", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR151() As String
            Get
                Return ResourceManager.GetString("STR151", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR152() As String
            Get
                Return ResourceManager.GetString("STR152", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR153() As String
            Get
                Return ResourceManager.GetString("STR153", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR154() As String
            Get
                Return ResourceManager.GetString("STR154", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR155() As String
            Get
                Return ResourceManager.GetString("STR155", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR156() As String
            Get
                Return ResourceManager.GetString("STR156", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR157() As String
            Get
                Return ResourceManager.GetString("STR157", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR158() As String
            Get
                Return ResourceManager.GetString("STR158", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR159() As String
            Get
                Return ResourceManager.GetString("STR159", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR160() As String
            Get
                Return ResourceManager.GetString("STR160", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR161() As String
            Get
                Return ResourceManager.GetString("STR161", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR162() As String
            Get
                Return ResourceManager.GetString("STR162", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR163() As String
            Get
                Return ResourceManager.GetString("STR163", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR164() As String
            Get
                Return ResourceManager.GetString("STR164", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR165() As String
            Get
                Return ResourceManager.GetString("STR165", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR166() As String
            Get
                Return ResourceManager.GetString("STR166", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR167() As String
            Get
                Return ResourceManager.GetString("STR167", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR168() As String
            Get
                Return ResourceManager.GetString("STR168", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR169() As String
            Get
                Return ResourceManager.GetString("STR169", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR170() As String
            Get
                Return ResourceManager.GetString("STR170", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR171() As String
            Get
                Return ResourceManager.GetString("STR171", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR172() As String
            Get
                Return ResourceManager.GetString("STR172", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR173() As String
            Get
                Return ResourceManager.GetString("STR173", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR174() As String
            Get
                Return ResourceManager.GetString("STR174", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR175() As String
            Get
                Return ResourceManager.GetString("STR175", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR176() As String
            Get
                Return ResourceManager.GetString("STR176", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR177() As String
            Get
                Return ResourceManager.GetString("STR177", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR178() As String
            Get
                Return ResourceManager.GetString("STR178", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR179() As String
            Get
                Return ResourceManager.GetString("STR179", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR180() As String
            Get
                Return ResourceManager.GetString("STR180", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR181() As String
            Get
                Return ResourceManager.GetString("STR181", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR182() As String
            Get
                Return ResourceManager.GetString("STR182", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR183() As String
            Get
                Return ResourceManager.GetString("STR183", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR184() As String
            Get
                Return ResourceManager.GetString("STR184", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR185() As String
            Get
                Return ResourceManager.GetString("STR185", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR186() As String
            Get
                Return ResourceManager.GetString("STR186", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR187() As String
            Get
                Return ResourceManager.GetString("STR187", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR188() As String
            Get
                Return ResourceManager.GetString("STR188", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR189() As String
            Get
                Return ResourceManager.GetString("STR189", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR190() As String
            Get
                Return ResourceManager.GetString("STR190", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR191() As String
            Get
                Return ResourceManager.GetString("STR191", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR192() As String
            Get
                Return ResourceManager.GetString("STR192", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property STR193() As String
            Get
                Return ResourceManager.GetString("STR193", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property TstPatternOutputFrame() As String
            Get
                Return ResourceManager.GetString("TstPatternOutputFrame", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property WQHD() As String
            Get
                Return ResourceManager.GetString("WQHD", resourceCulture)
            End Get
        End Property
        
        Friend ReadOnly Property WQXGA() As String
            Get
                Return ResourceManager.GetString("WQXGA", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
