<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVideoEDIDEdit
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVideoEDIDEdit))
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnFOK = New System.Windows.Forms.Button()
        Me.btnApply = New System.Windows.Forms.Button()
        Me.btnFCancel = New System.Windows.Forms.Button()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label197 = New System.Windows.Forms.Label()
        Me.cmbFreq7 = New System.Windows.Forms.ComboBox()
        Me.Label198 = New System.Windows.Forms.Label()
        Me.Label200 = New System.Windows.Forms.Label()
        Me.cmbFreq6 = New System.Windows.Forms.ComboBox()
        Me.Label201 = New System.Windows.Forms.Label()
        Me.Label203 = New System.Windows.Forms.Label()
        Me.cmbFreq5 = New System.Windows.Forms.ComboBox()
        Me.Label204 = New System.Windows.Forms.Label()
        Me.Label206 = New System.Windows.Forms.Label()
        Me.cmbFreq4 = New System.Windows.Forms.ComboBox()
        Me.Label207 = New System.Windows.Forms.Label()
        Me.Label209 = New System.Windows.Forms.Label()
        Me.cmbFreq3 = New System.Windows.Forms.ComboBox()
        Me.Label210 = New System.Windows.Forms.Label()
        Me.Label212 = New System.Windows.Forms.Label()
        Me.cmbFreq2 = New System.Windows.Forms.ComboBox()
        Me.Label213 = New System.Windows.Forms.Label()
        Me.Label215 = New System.Windows.Forms.Label()
        Me.cmbFreq1 = New System.Windows.Forms.ComboBox()
        Me.cmbEDID = New System.Windows.Forms.ComboBox()
        Me.Label177 = New System.Windows.Forms.Label()
        Me.cmbDeepColor = New System.Windows.Forms.ComboBox()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbSpeaker = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbExtCh = New System.Windows.Forms.ComboBox()
        Me.cmbFrameRate = New System.Windows.Forms.ComboBox()
        Me.lblFrameRate = New System.Windows.Forms.Label()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel2
        '
        resources.ApplyResources(Me.TableLayoutPanel2, "TableLayoutPanel2")
        Me.TableLayoutPanel2.Controls.Add(Me.btnFOK, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnApply, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnFCancel, 1, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        '
        'btnFOK
        '
        resources.ApplyResources(Me.btnFOK, "btnFOK")
        Me.btnFOK.Name = "btnFOK"
        '
        'btnApply
        '
        resources.ApplyResources(Me.btnApply, "btnApply")
        Me.btnApply.Name = "btnApply"
        '
        'btnFCancel
        '
        resources.ApplyResources(Me.btnFCancel, "btnFCancel")
        Me.btnFCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnFCancel.Name = "btnFCancel"
        '
        'Label36
        '
        resources.ApplyResources(Me.Label36, "Label36")
        Me.Label36.Name = "Label36"
        '
        'Label197
        '
        resources.ApplyResources(Me.Label197, "Label197")
        Me.Label197.Name = "Label197"
        '
        'cmbFreq7
        '
        resources.ApplyResources(Me.cmbFreq7, "cmbFreq7")
        Me.cmbFreq7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFreq7.FormattingEnabled = True
        Me.cmbFreq7.Items.AddRange(New Object() {resources.GetString("cmbFreq7.Items"), resources.GetString("cmbFreq7.Items1"), resources.GetString("cmbFreq7.Items2"), resources.GetString("cmbFreq7.Items3"), resources.GetString("cmbFreq7.Items4"), resources.GetString("cmbFreq7.Items5"), resources.GetString("cmbFreq7.Items6")})
        Me.cmbFreq7.Name = "cmbFreq7"
        '
        'Label198
        '
        resources.ApplyResources(Me.Label198, "Label198")
        Me.Label198.Name = "Label198"
        '
        'Label200
        '
        resources.ApplyResources(Me.Label200, "Label200")
        Me.Label200.Name = "Label200"
        '
        'cmbFreq6
        '
        resources.ApplyResources(Me.cmbFreq6, "cmbFreq6")
        Me.cmbFreq6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFreq6.FormattingEnabled = True
        Me.cmbFreq6.Items.AddRange(New Object() {resources.GetString("cmbFreq6.Items"), resources.GetString("cmbFreq6.Items1"), resources.GetString("cmbFreq6.Items2"), resources.GetString("cmbFreq6.Items3"), resources.GetString("cmbFreq6.Items4"), resources.GetString("cmbFreq6.Items5"), resources.GetString("cmbFreq6.Items6")})
        Me.cmbFreq6.Name = "cmbFreq6"
        '
        'Label201
        '
        resources.ApplyResources(Me.Label201, "Label201")
        Me.Label201.Name = "Label201"
        '
        'Label203
        '
        resources.ApplyResources(Me.Label203, "Label203")
        Me.Label203.Name = "Label203"
        '
        'cmbFreq5
        '
        resources.ApplyResources(Me.cmbFreq5, "cmbFreq5")
        Me.cmbFreq5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFreq5.FormattingEnabled = True
        Me.cmbFreq5.Items.AddRange(New Object() {resources.GetString("cmbFreq5.Items"), resources.GetString("cmbFreq5.Items1"), resources.GetString("cmbFreq5.Items2"), resources.GetString("cmbFreq5.Items3"), resources.GetString("cmbFreq5.Items4")})
        Me.cmbFreq5.Name = "cmbFreq5"
        '
        'Label204
        '
        resources.ApplyResources(Me.Label204, "Label204")
        Me.Label204.Name = "Label204"
        '
        'Label206
        '
        resources.ApplyResources(Me.Label206, "Label206")
        Me.Label206.Name = "Label206"
        '
        'cmbFreq4
        '
        resources.ApplyResources(Me.cmbFreq4, "cmbFreq4")
        Me.cmbFreq4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFreq4.FormattingEnabled = True
        Me.cmbFreq4.Items.AddRange(New Object() {resources.GetString("cmbFreq4.Items"), resources.GetString("cmbFreq4.Items1"), resources.GetString("cmbFreq4.Items2"), resources.GetString("cmbFreq4.Items3")})
        Me.cmbFreq4.Name = "cmbFreq4"
        '
        'Label207
        '
        resources.ApplyResources(Me.Label207, "Label207")
        Me.Label207.Name = "Label207"
        '
        'Label209
        '
        resources.ApplyResources(Me.Label209, "Label209")
        Me.Label209.Name = "Label209"
        '
        'cmbFreq3
        '
        resources.ApplyResources(Me.cmbFreq3, "cmbFreq3")
        Me.cmbFreq3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFreq3.FormattingEnabled = True
        Me.cmbFreq3.Items.AddRange(New Object() {resources.GetString("cmbFreq3.Items"), resources.GetString("cmbFreq3.Items1"), resources.GetString("cmbFreq3.Items2"), resources.GetString("cmbFreq3.Items3"), resources.GetString("cmbFreq3.Items4"), resources.GetString("cmbFreq3.Items5")})
        Me.cmbFreq3.Name = "cmbFreq3"
        '
        'Label210
        '
        resources.ApplyResources(Me.Label210, "Label210")
        Me.Label210.Name = "Label210"
        '
        'Label212
        '
        resources.ApplyResources(Me.Label212, "Label212")
        Me.Label212.Name = "Label212"
        '
        'cmbFreq2
        '
        resources.ApplyResources(Me.cmbFreq2, "cmbFreq2")
        Me.cmbFreq2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFreq2.FormattingEnabled = True
        Me.cmbFreq2.Items.AddRange(New Object() {resources.GetString("cmbFreq2.Items"), resources.GetString("cmbFreq2.Items1"), resources.GetString("cmbFreq2.Items2"), resources.GetString("cmbFreq2.Items3")})
        Me.cmbFreq2.Name = "cmbFreq2"
        '
        'Label213
        '
        resources.ApplyResources(Me.Label213, "Label213")
        Me.Label213.Name = "Label213"
        '
        'Label215
        '
        resources.ApplyResources(Me.Label215, "Label215")
        Me.Label215.Name = "Label215"
        '
        'cmbFreq1
        '
        resources.ApplyResources(Me.cmbFreq1, "cmbFreq1")
        Me.cmbFreq1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFreq1.FormattingEnabled = True
        Me.cmbFreq1.Items.AddRange(New Object() {resources.GetString("cmbFreq1.Items"), resources.GetString("cmbFreq1.Items1"), resources.GetString("cmbFreq1.Items2"), resources.GetString("cmbFreq1.Items3"), resources.GetString("cmbFreq1.Items4"), resources.GetString("cmbFreq1.Items5")})
        Me.cmbFreq1.Name = "cmbFreq1"
        '
        'cmbEDID
        '
        resources.ApplyResources(Me.cmbEDID, "cmbEDID")
        Me.cmbEDID.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEDID.FormattingEnabled = True
        Me.cmbEDID.Items.AddRange(New Object() {resources.GetString("cmbEDID.Items"), resources.GetString("cmbEDID.Items1"), resources.GetString("cmbEDID.Items2"), resources.GetString("cmbEDID.Items3"), resources.GetString("cmbEDID.Items4"), resources.GetString("cmbEDID.Items5"), resources.GetString("cmbEDID.Items6"), resources.GetString("cmbEDID.Items7"), resources.GetString("cmbEDID.Items8"), resources.GetString("cmbEDID.Items9"), resources.GetString("cmbEDID.Items10"), resources.GetString("cmbEDID.Items11"), resources.GetString("cmbEDID.Items12")})
        Me.cmbEDID.Name = "cmbEDID"
        '
        'Label177
        '
        resources.ApplyResources(Me.Label177, "Label177")
        Me.Label177.Name = "Label177"
        '
        'cmbDeepColor
        '
        resources.ApplyResources(Me.cmbDeepColor, "cmbDeepColor")
        Me.cmbDeepColor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDeepColor.FormattingEnabled = True
        Me.cmbDeepColor.Items.AddRange(New Object() {resources.GetString("cmbDeepColor.Items"), resources.GetString("cmbDeepColor.Items1"), resources.GetString("cmbDeepColor.Items2")})
        Me.cmbDeepColor.Name = "cmbDeepColor"
        '
        'Label114
        '
        resources.ApplyResources(Me.Label114, "Label114")
        Me.Label114.Name = "Label114"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'cmbSpeaker
        '
        resources.ApplyResources(Me.cmbSpeaker, "cmbSpeaker")
        Me.cmbSpeaker.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSpeaker.FormattingEnabled = True
        Me.cmbSpeaker.Items.AddRange(New Object() {resources.GetString("cmbSpeaker.Items"), resources.GetString("cmbSpeaker.Items1"), resources.GetString("cmbSpeaker.Items2"), resources.GetString("cmbSpeaker.Items3")})
        Me.cmbSpeaker.Name = "cmbSpeaker"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'cmbExtCh
        '
        resources.ApplyResources(Me.cmbExtCh, "cmbExtCh")
        Me.cmbExtCh.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbExtCh.FormattingEnabled = True
        Me.cmbExtCh.Name = "cmbExtCh"
        '
        'cmbFrameRate
        '
        resources.ApplyResources(Me.cmbFrameRate, "cmbFrameRate")
        Me.cmbFrameRate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFrameRate.FormattingEnabled = True
        Me.cmbFrameRate.Items.AddRange(New Object() {resources.GetString("cmbFrameRate.Items"), resources.GetString("cmbFrameRate.Items1")})
        Me.cmbFrameRate.Name = "cmbFrameRate"
        '
        'lblFrameRate
        '
        resources.ApplyResources(Me.lblFrameRate, "lblFrameRate")
        Me.lblFrameRate.Name = "lblFrameRate"
        '
        'frmVideoEDIDEdit
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.cmbFrameRate)
        Me.Controls.Add(Me.lblFrameRate)
        Me.Controls.Add(Me.cmbExtCh)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.cmbSpeaker)
        Me.Controls.Add(Me.Label197)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmbFreq7)
        Me.Controls.Add(Me.Label198)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label200)
        Me.Controls.Add(Me.cmbEDID)
        Me.Controls.Add(Me.cmbFreq6)
        Me.Controls.Add(Me.Label177)
        Me.Controls.Add(Me.Label201)
        Me.Controls.Add(Me.cmbDeepColor)
        Me.Controls.Add(Me.Label114)
        Me.Controls.Add(Me.Label203)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.cmbFreq5)
        Me.Controls.Add(Me.cmbFreq1)
        Me.Controls.Add(Me.Label204)
        Me.Controls.Add(Me.Label215)
        Me.Controls.Add(Me.Label206)
        Me.Controls.Add(Me.Label213)
        Me.Controls.Add(Me.cmbFreq4)
        Me.Controls.Add(Me.cmbFreq2)
        Me.Controls.Add(Me.Label207)
        Me.Controls.Add(Me.Label212)
        Me.Controls.Add(Me.Label209)
        Me.Controls.Add(Me.Label210)
        Me.Controls.Add(Me.cmbFreq3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmVideoEDIDEdit"
        Me.ShowInTaskbar = False
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents btnFOK As Button
    Friend WithEvents btnApply As Button
    Friend WithEvents btnFCancel As Button
    Friend WithEvents Label36 As Label
    Friend WithEvents Label197 As Label
    Friend WithEvents cmbFreq7 As ComboBox
    Friend WithEvents Label198 As Label
    Friend WithEvents Label200 As Label
    Friend WithEvents cmbFreq6 As ComboBox
    Friend WithEvents Label201 As Label
    Friend WithEvents Label203 As Label
    Friend WithEvents cmbFreq5 As ComboBox
    Friend WithEvents Label204 As Label
    Friend WithEvents Label206 As Label
    Friend WithEvents cmbFreq4 As ComboBox
    Friend WithEvents Label207 As Label
    Friend WithEvents Label209 As Label
    Friend WithEvents cmbFreq3 As ComboBox
    Friend WithEvents Label210 As Label
    Friend WithEvents Label212 As Label
    Friend WithEvents cmbFreq2 As ComboBox
    Friend WithEvents Label213 As Label
    Friend WithEvents Label215 As Label
    Friend WithEvents cmbFreq1 As ComboBox
    Friend WithEvents cmbEDID As ComboBox
    Friend WithEvents Label177 As Label
    Friend WithEvents cmbDeepColor As ComboBox
    Friend WithEvents Label114 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents cmbSpeaker As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents cmbExtCh As ComboBox
    Friend WithEvents cmbFrameRate As ComboBox
    Friend WithEvents lblFrameRate As Label
End Class
