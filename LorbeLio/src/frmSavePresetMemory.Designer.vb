<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSavePresetMemory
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSavePresetMemory))
        Me.lblMem32 = New System.Windows.Forms.Label()
        Me.lblMem31 = New System.Windows.Forms.Label()
        Me.lblMem30 = New System.Windows.Forms.Label()
        Me.lblMem29 = New System.Windows.Forms.Label()
        Me.lblMem28 = New System.Windows.Forms.Label()
        Me.lblMem27 = New System.Windows.Forms.Label()
        Me.lblMem26 = New System.Windows.Forms.Label()
        Me.lblMem25 = New System.Windows.Forms.Label()
        Me.btnMem32 = New System.Windows.Forms.Button()
        Me.btnMem30 = New System.Windows.Forms.Button()
        Me.btnMem31 = New System.Windows.Forms.Button()
        Me.btnMem29 = New System.Windows.Forms.Button()
        Me.btnMem28 = New System.Windows.Forms.Button()
        Me.btnMem27 = New System.Windows.Forms.Button()
        Me.btnMem26 = New System.Windows.Forms.Button()
        Me.btnMem25 = New System.Windows.Forms.Button()
        Me.lblMem24 = New System.Windows.Forms.Label()
        Me.lblMem23 = New System.Windows.Forms.Label()
        Me.lblMem22 = New System.Windows.Forms.Label()
        Me.lblMem21 = New System.Windows.Forms.Label()
        Me.lblMem20 = New System.Windows.Forms.Label()
        Me.lblMem19 = New System.Windows.Forms.Label()
        Me.lblMem18 = New System.Windows.Forms.Label()
        Me.lblMem17 = New System.Windows.Forms.Label()
        Me.btnMem24 = New System.Windows.Forms.Button()
        Me.btnMem22 = New System.Windows.Forms.Button()
        Me.btnMem23 = New System.Windows.Forms.Button()
        Me.btnMem21 = New System.Windows.Forms.Button()
        Me.btnMem20 = New System.Windows.Forms.Button()
        Me.btnMem19 = New System.Windows.Forms.Button()
        Me.btnMem18 = New System.Windows.Forms.Button()
        Me.btnMem17 = New System.Windows.Forms.Button()
        Me.lblMem16 = New System.Windows.Forms.Label()
        Me.lblMem15 = New System.Windows.Forms.Label()
        Me.lblMem14 = New System.Windows.Forms.Label()
        Me.lblMem13 = New System.Windows.Forms.Label()
        Me.lblMem12 = New System.Windows.Forms.Label()
        Me.lblMem11 = New System.Windows.Forms.Label()
        Me.lblMem10 = New System.Windows.Forms.Label()
        Me.lblMem9 = New System.Windows.Forms.Label()
        Me.btnMem16 = New System.Windows.Forms.Button()
        Me.btnMem14 = New System.Windows.Forms.Button()
        Me.btnMem15 = New System.Windows.Forms.Button()
        Me.btnMem13 = New System.Windows.Forms.Button()
        Me.btnMem12 = New System.Windows.Forms.Button()
        Me.btnMem11 = New System.Windows.Forms.Button()
        Me.btnMem10 = New System.Windows.Forms.Button()
        Me.btnMem9 = New System.Windows.Forms.Button()
        Me.lblMem8 = New System.Windows.Forms.Label()
        Me.lblMem7 = New System.Windows.Forms.Label()
        Me.lblMem6 = New System.Windows.Forms.Label()
        Me.lblMem5 = New System.Windows.Forms.Label()
        Me.lblMem4 = New System.Windows.Forms.Label()
        Me.lblMem3 = New System.Windows.Forms.Label()
        Me.lblMem2 = New System.Windows.Forms.Label()
        Me.lblMem1 = New System.Windows.Forms.Label()
        Me.btnMem8 = New System.Windows.Forms.Button()
        Me.btnMem6 = New System.Windows.Forms.Button()
        Me.btnMem7 = New System.Windows.Forms.Button()
        Me.btnMem5 = New System.Windows.Forms.Button()
        Me.btnMem4 = New System.Windows.Forms.Button()
        Me.btnMem3 = New System.Windows.Forms.Button()
        Me.btnMem2 = New System.Windows.Forms.Button()
        Me.btnMem1 = New System.Windows.Forms.Button()
        Me.lblMem64 = New System.Windows.Forms.Label()
        Me.lblMem63 = New System.Windows.Forms.Label()
        Me.lblMem62 = New System.Windows.Forms.Label()
        Me.lblMem61 = New System.Windows.Forms.Label()
        Me.lblMem60 = New System.Windows.Forms.Label()
        Me.lblMem59 = New System.Windows.Forms.Label()
        Me.lblMem58 = New System.Windows.Forms.Label()
        Me.lblMem57 = New System.Windows.Forms.Label()
        Me.btnMem64 = New System.Windows.Forms.Button()
        Me.btnMem62 = New System.Windows.Forms.Button()
        Me.btnMem63 = New System.Windows.Forms.Button()
        Me.btnMem61 = New System.Windows.Forms.Button()
        Me.btnMem60 = New System.Windows.Forms.Button()
        Me.btnMem59 = New System.Windows.Forms.Button()
        Me.btnMem58 = New System.Windows.Forms.Button()
        Me.btnMem57 = New System.Windows.Forms.Button()
        Me.lblMem56 = New System.Windows.Forms.Label()
        Me.lblMem55 = New System.Windows.Forms.Label()
        Me.lblMem54 = New System.Windows.Forms.Label()
        Me.lblMem53 = New System.Windows.Forms.Label()
        Me.lblMem52 = New System.Windows.Forms.Label()
        Me.lblMem51 = New System.Windows.Forms.Label()
        Me.lblMem50 = New System.Windows.Forms.Label()
        Me.lblMem49 = New System.Windows.Forms.Label()
        Me.btnMem56 = New System.Windows.Forms.Button()
        Me.btnMem54 = New System.Windows.Forms.Button()
        Me.btnMem55 = New System.Windows.Forms.Button()
        Me.btnMem53 = New System.Windows.Forms.Button()
        Me.btnMem52 = New System.Windows.Forms.Button()
        Me.btnMem51 = New System.Windows.Forms.Button()
        Me.btnMem50 = New System.Windows.Forms.Button()
        Me.btnMem49 = New System.Windows.Forms.Button()
        Me.lblMem48 = New System.Windows.Forms.Label()
        Me.lblMem47 = New System.Windows.Forms.Label()
        Me.lblMem46 = New System.Windows.Forms.Label()
        Me.lblMem45 = New System.Windows.Forms.Label()
        Me.lblMem44 = New System.Windows.Forms.Label()
        Me.lblMem43 = New System.Windows.Forms.Label()
        Me.lblMem42 = New System.Windows.Forms.Label()
        Me.lblMem41 = New System.Windows.Forms.Label()
        Me.btnMem48 = New System.Windows.Forms.Button()
        Me.btnMem46 = New System.Windows.Forms.Button()
        Me.btnMem47 = New System.Windows.Forms.Button()
        Me.btnMem45 = New System.Windows.Forms.Button()
        Me.btnMem44 = New System.Windows.Forms.Button()
        Me.btnMem43 = New System.Windows.Forms.Button()
        Me.btnMem42 = New System.Windows.Forms.Button()
        Me.btnMem41 = New System.Windows.Forms.Button()
        Me.lblMem40 = New System.Windows.Forms.Label()
        Me.lblMem39 = New System.Windows.Forms.Label()
        Me.lblMem38 = New System.Windows.Forms.Label()
        Me.lblMem37 = New System.Windows.Forms.Label()
        Me.lblMem36 = New System.Windows.Forms.Label()
        Me.lblMem35 = New System.Windows.Forms.Label()
        Me.lblMem34 = New System.Windows.Forms.Label()
        Me.lblMem33 = New System.Windows.Forms.Label()
        Me.btnMem40 = New System.Windows.Forms.Button()
        Me.btnMem38 = New System.Windows.Forms.Button()
        Me.btnMem39 = New System.Windows.Forms.Button()
        Me.btnMem37 = New System.Windows.Forms.Button()
        Me.btnMem36 = New System.Windows.Forms.Button()
        Me.btnMem35 = New System.Windows.Forms.Button()
        Me.btnMem34 = New System.Windows.Forms.Button()
        Me.btnMem33 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblMem32
        '
        Me.lblMem32.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem32, "lblMem32")
        Me.lblMem32.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem32.Name = "lblMem32"
        Me.lblMem32.UseMnemonic = False
        '
        'lblMem31
        '
        Me.lblMem31.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem31, "lblMem31")
        Me.lblMem31.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem31.Name = "lblMem31"
        Me.lblMem31.UseMnemonic = False
        '
        'lblMem30
        '
        Me.lblMem30.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem30, "lblMem30")
        Me.lblMem30.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem30.Name = "lblMem30"
        Me.lblMem30.UseMnemonic = False
        '
        'lblMem29
        '
        Me.lblMem29.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem29, "lblMem29")
        Me.lblMem29.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem29.Name = "lblMem29"
        Me.lblMem29.UseMnemonic = False
        '
        'lblMem28
        '
        Me.lblMem28.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem28, "lblMem28")
        Me.lblMem28.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem28.Name = "lblMem28"
        Me.lblMem28.UseMnemonic = False
        '
        'lblMem27
        '
        Me.lblMem27.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem27, "lblMem27")
        Me.lblMem27.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem27.Name = "lblMem27"
        Me.lblMem27.UseMnemonic = False
        '
        'lblMem26
        '
        Me.lblMem26.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem26, "lblMem26")
        Me.lblMem26.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem26.Name = "lblMem26"
        Me.lblMem26.UseMnemonic = False
        '
        'lblMem25
        '
        Me.lblMem25.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem25, "lblMem25")
        Me.lblMem25.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem25.Name = "lblMem25"
        Me.lblMem25.UseMnemonic = False
        '
        'btnMem32
        '
        resources.ApplyResources(Me.btnMem32, "btnMem32")
        Me.btnMem32.Name = "btnMem32"
        Me.btnMem32.UseVisualStyleBackColor = True
        '
        'btnMem30
        '
        resources.ApplyResources(Me.btnMem30, "btnMem30")
        Me.btnMem30.Name = "btnMem30"
        Me.btnMem30.UseVisualStyleBackColor = True
        '
        'btnMem31
        '
        resources.ApplyResources(Me.btnMem31, "btnMem31")
        Me.btnMem31.Name = "btnMem31"
        Me.btnMem31.UseVisualStyleBackColor = True
        '
        'btnMem29
        '
        resources.ApplyResources(Me.btnMem29, "btnMem29")
        Me.btnMem29.Name = "btnMem29"
        Me.btnMem29.UseVisualStyleBackColor = True
        '
        'btnMem28
        '
        resources.ApplyResources(Me.btnMem28, "btnMem28")
        Me.btnMem28.Name = "btnMem28"
        Me.btnMem28.UseVisualStyleBackColor = True
        '
        'btnMem27
        '
        resources.ApplyResources(Me.btnMem27, "btnMem27")
        Me.btnMem27.Name = "btnMem27"
        Me.btnMem27.UseVisualStyleBackColor = True
        '
        'btnMem26
        '
        resources.ApplyResources(Me.btnMem26, "btnMem26")
        Me.btnMem26.Name = "btnMem26"
        Me.btnMem26.UseVisualStyleBackColor = True
        '
        'btnMem25
        '
        resources.ApplyResources(Me.btnMem25, "btnMem25")
        Me.btnMem25.Name = "btnMem25"
        Me.btnMem25.UseVisualStyleBackColor = True
        '
        'lblMem24
        '
        Me.lblMem24.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem24, "lblMem24")
        Me.lblMem24.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem24.Name = "lblMem24"
        Me.lblMem24.UseMnemonic = False
        '
        'lblMem23
        '
        Me.lblMem23.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem23, "lblMem23")
        Me.lblMem23.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem23.Name = "lblMem23"
        Me.lblMem23.UseMnemonic = False
        '
        'lblMem22
        '
        Me.lblMem22.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem22, "lblMem22")
        Me.lblMem22.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem22.Name = "lblMem22"
        Me.lblMem22.UseMnemonic = False
        '
        'lblMem21
        '
        Me.lblMem21.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem21, "lblMem21")
        Me.lblMem21.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem21.Name = "lblMem21"
        Me.lblMem21.UseMnemonic = False
        '
        'lblMem20
        '
        Me.lblMem20.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem20, "lblMem20")
        Me.lblMem20.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem20.Name = "lblMem20"
        Me.lblMem20.UseMnemonic = False
        '
        'lblMem19
        '
        Me.lblMem19.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem19, "lblMem19")
        Me.lblMem19.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem19.Name = "lblMem19"
        Me.lblMem19.UseMnemonic = False
        '
        'lblMem18
        '
        Me.lblMem18.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem18, "lblMem18")
        Me.lblMem18.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem18.Name = "lblMem18"
        Me.lblMem18.UseMnemonic = False
        '
        'lblMem17
        '
        Me.lblMem17.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem17, "lblMem17")
        Me.lblMem17.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem17.Name = "lblMem17"
        Me.lblMem17.UseMnemonic = False
        '
        'btnMem24
        '
        resources.ApplyResources(Me.btnMem24, "btnMem24")
        Me.btnMem24.Name = "btnMem24"
        Me.btnMem24.UseVisualStyleBackColor = True
        '
        'btnMem22
        '
        resources.ApplyResources(Me.btnMem22, "btnMem22")
        Me.btnMem22.Name = "btnMem22"
        Me.btnMem22.UseVisualStyleBackColor = True
        '
        'btnMem23
        '
        resources.ApplyResources(Me.btnMem23, "btnMem23")
        Me.btnMem23.Name = "btnMem23"
        Me.btnMem23.UseVisualStyleBackColor = True
        '
        'btnMem21
        '
        resources.ApplyResources(Me.btnMem21, "btnMem21")
        Me.btnMem21.Name = "btnMem21"
        Me.btnMem21.UseVisualStyleBackColor = True
        '
        'btnMem20
        '
        resources.ApplyResources(Me.btnMem20, "btnMem20")
        Me.btnMem20.Name = "btnMem20"
        Me.btnMem20.UseVisualStyleBackColor = True
        '
        'btnMem19
        '
        resources.ApplyResources(Me.btnMem19, "btnMem19")
        Me.btnMem19.Name = "btnMem19"
        Me.btnMem19.UseVisualStyleBackColor = True
        '
        'btnMem18
        '
        resources.ApplyResources(Me.btnMem18, "btnMem18")
        Me.btnMem18.Name = "btnMem18"
        Me.btnMem18.UseVisualStyleBackColor = True
        '
        'btnMem17
        '
        resources.ApplyResources(Me.btnMem17, "btnMem17")
        Me.btnMem17.Name = "btnMem17"
        Me.btnMem17.UseVisualStyleBackColor = True
        '
        'lblMem16
        '
        Me.lblMem16.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem16, "lblMem16")
        Me.lblMem16.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem16.Name = "lblMem16"
        Me.lblMem16.UseMnemonic = False
        '
        'lblMem15
        '
        Me.lblMem15.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem15, "lblMem15")
        Me.lblMem15.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem15.Name = "lblMem15"
        Me.lblMem15.UseMnemonic = False
        '
        'lblMem14
        '
        Me.lblMem14.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem14, "lblMem14")
        Me.lblMem14.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem14.Name = "lblMem14"
        Me.lblMem14.UseMnemonic = False
        '
        'lblMem13
        '
        Me.lblMem13.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem13, "lblMem13")
        Me.lblMem13.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem13.Name = "lblMem13"
        Me.lblMem13.UseMnemonic = False
        '
        'lblMem12
        '
        Me.lblMem12.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem12, "lblMem12")
        Me.lblMem12.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem12.Name = "lblMem12"
        Me.lblMem12.UseMnemonic = False
        '
        'lblMem11
        '
        Me.lblMem11.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem11, "lblMem11")
        Me.lblMem11.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem11.Name = "lblMem11"
        Me.lblMem11.UseMnemonic = False
        '
        'lblMem10
        '
        Me.lblMem10.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem10, "lblMem10")
        Me.lblMem10.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem10.Name = "lblMem10"
        Me.lblMem10.UseMnemonic = False
        '
        'lblMem9
        '
        Me.lblMem9.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem9, "lblMem9")
        Me.lblMem9.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem9.Name = "lblMem9"
        Me.lblMem9.UseMnemonic = False
        '
        'btnMem16
        '
        resources.ApplyResources(Me.btnMem16, "btnMem16")
        Me.btnMem16.Name = "btnMem16"
        Me.btnMem16.UseVisualStyleBackColor = True
        '
        'btnMem14
        '
        resources.ApplyResources(Me.btnMem14, "btnMem14")
        Me.btnMem14.Name = "btnMem14"
        Me.btnMem14.UseVisualStyleBackColor = True
        '
        'btnMem15
        '
        resources.ApplyResources(Me.btnMem15, "btnMem15")
        Me.btnMem15.Name = "btnMem15"
        Me.btnMem15.UseVisualStyleBackColor = True
        '
        'btnMem13
        '
        resources.ApplyResources(Me.btnMem13, "btnMem13")
        Me.btnMem13.Name = "btnMem13"
        Me.btnMem13.UseVisualStyleBackColor = True
        '
        'btnMem12
        '
        resources.ApplyResources(Me.btnMem12, "btnMem12")
        Me.btnMem12.Name = "btnMem12"
        Me.btnMem12.UseVisualStyleBackColor = True
        '
        'btnMem11
        '
        resources.ApplyResources(Me.btnMem11, "btnMem11")
        Me.btnMem11.Name = "btnMem11"
        Me.btnMem11.UseVisualStyleBackColor = True
        '
        'btnMem10
        '
        resources.ApplyResources(Me.btnMem10, "btnMem10")
        Me.btnMem10.Name = "btnMem10"
        Me.btnMem10.UseVisualStyleBackColor = True
        '
        'btnMem9
        '
        resources.ApplyResources(Me.btnMem9, "btnMem9")
        Me.btnMem9.Name = "btnMem9"
        Me.btnMem9.UseVisualStyleBackColor = True
        '
        'lblMem8
        '
        Me.lblMem8.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem8, "lblMem8")
        Me.lblMem8.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem8.Name = "lblMem8"
        Me.lblMem8.UseMnemonic = False
        '
        'lblMem7
        '
        Me.lblMem7.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem7, "lblMem7")
        Me.lblMem7.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem7.Name = "lblMem7"
        Me.lblMem7.UseMnemonic = False
        '
        'lblMem6
        '
        Me.lblMem6.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem6, "lblMem6")
        Me.lblMem6.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem6.Name = "lblMem6"
        Me.lblMem6.UseMnemonic = False
        '
        'lblMem5
        '
        Me.lblMem5.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem5, "lblMem5")
        Me.lblMem5.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem5.Name = "lblMem5"
        Me.lblMem5.UseMnemonic = False
        '
        'lblMem4
        '
        Me.lblMem4.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem4, "lblMem4")
        Me.lblMem4.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem4.Name = "lblMem4"
        Me.lblMem4.UseMnemonic = False
        '
        'lblMem3
        '
        Me.lblMem3.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem3, "lblMem3")
        Me.lblMem3.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem3.Name = "lblMem3"
        Me.lblMem3.UseMnemonic = False
        '
        'lblMem2
        '
        Me.lblMem2.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem2, "lblMem2")
        Me.lblMem2.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem2.Name = "lblMem2"
        Me.lblMem2.UseMnemonic = False
        '
        'lblMem1
        '
        Me.lblMem1.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem1, "lblMem1")
        Me.lblMem1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem1.Name = "lblMem1"
        Me.lblMem1.UseMnemonic = False
        '
        'btnMem8
        '
        resources.ApplyResources(Me.btnMem8, "btnMem8")
        Me.btnMem8.Name = "btnMem8"
        Me.btnMem8.UseVisualStyleBackColor = True
        '
        'btnMem6
        '
        resources.ApplyResources(Me.btnMem6, "btnMem6")
        Me.btnMem6.Name = "btnMem6"
        Me.btnMem6.UseVisualStyleBackColor = True
        '
        'btnMem7
        '
        resources.ApplyResources(Me.btnMem7, "btnMem7")
        Me.btnMem7.Name = "btnMem7"
        Me.btnMem7.UseVisualStyleBackColor = True
        '
        'btnMem5
        '
        resources.ApplyResources(Me.btnMem5, "btnMem5")
        Me.btnMem5.Name = "btnMem5"
        Me.btnMem5.UseVisualStyleBackColor = True
        '
        'btnMem4
        '
        resources.ApplyResources(Me.btnMem4, "btnMem4")
        Me.btnMem4.Name = "btnMem4"
        Me.btnMem4.UseVisualStyleBackColor = True
        '
        'btnMem3
        '
        resources.ApplyResources(Me.btnMem3, "btnMem3")
        Me.btnMem3.Name = "btnMem3"
        Me.btnMem3.UseVisualStyleBackColor = True
        '
        'btnMem2
        '
        resources.ApplyResources(Me.btnMem2, "btnMem2")
        Me.btnMem2.Name = "btnMem2"
        Me.btnMem2.UseVisualStyleBackColor = True
        '
        'btnMem1
        '
        resources.ApplyResources(Me.btnMem1, "btnMem1")
        Me.btnMem1.Name = "btnMem1"
        Me.btnMem1.UseVisualStyleBackColor = True
        '
        'lblMem64
        '
        Me.lblMem64.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem64, "lblMem64")
        Me.lblMem64.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem64.Name = "lblMem64"
        Me.lblMem64.UseMnemonic = False
        '
        'lblMem63
        '
        Me.lblMem63.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem63, "lblMem63")
        Me.lblMem63.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem63.Name = "lblMem63"
        Me.lblMem63.UseMnemonic = False
        '
        'lblMem62
        '
        Me.lblMem62.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem62, "lblMem62")
        Me.lblMem62.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem62.Name = "lblMem62"
        Me.lblMem62.UseMnemonic = False
        '
        'lblMem61
        '
        Me.lblMem61.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem61, "lblMem61")
        Me.lblMem61.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem61.Name = "lblMem61"
        Me.lblMem61.UseMnemonic = False
        '
        'lblMem60
        '
        Me.lblMem60.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem60, "lblMem60")
        Me.lblMem60.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem60.Name = "lblMem60"
        Me.lblMem60.UseMnemonic = False
        '
        'lblMem59
        '
        Me.lblMem59.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem59, "lblMem59")
        Me.lblMem59.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem59.Name = "lblMem59"
        Me.lblMem59.UseMnemonic = False
        '
        'lblMem58
        '
        Me.lblMem58.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem58, "lblMem58")
        Me.lblMem58.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem58.Name = "lblMem58"
        Me.lblMem58.UseMnemonic = False
        '
        'lblMem57
        '
        Me.lblMem57.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem57, "lblMem57")
        Me.lblMem57.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem57.Name = "lblMem57"
        Me.lblMem57.UseMnemonic = False
        '
        'btnMem64
        '
        resources.ApplyResources(Me.btnMem64, "btnMem64")
        Me.btnMem64.Name = "btnMem64"
        Me.btnMem64.UseVisualStyleBackColor = True
        '
        'btnMem62
        '
        resources.ApplyResources(Me.btnMem62, "btnMem62")
        Me.btnMem62.Name = "btnMem62"
        Me.btnMem62.UseVisualStyleBackColor = True
        '
        'btnMem63
        '
        resources.ApplyResources(Me.btnMem63, "btnMem63")
        Me.btnMem63.Name = "btnMem63"
        Me.btnMem63.UseVisualStyleBackColor = True
        '
        'btnMem61
        '
        resources.ApplyResources(Me.btnMem61, "btnMem61")
        Me.btnMem61.Name = "btnMem61"
        Me.btnMem61.UseVisualStyleBackColor = True
        '
        'btnMem60
        '
        resources.ApplyResources(Me.btnMem60, "btnMem60")
        Me.btnMem60.Name = "btnMem60"
        Me.btnMem60.UseVisualStyleBackColor = True
        '
        'btnMem59
        '
        resources.ApplyResources(Me.btnMem59, "btnMem59")
        Me.btnMem59.Name = "btnMem59"
        Me.btnMem59.UseVisualStyleBackColor = True
        '
        'btnMem58
        '
        resources.ApplyResources(Me.btnMem58, "btnMem58")
        Me.btnMem58.Name = "btnMem58"
        Me.btnMem58.UseVisualStyleBackColor = True
        '
        'btnMem57
        '
        resources.ApplyResources(Me.btnMem57, "btnMem57")
        Me.btnMem57.Name = "btnMem57"
        Me.btnMem57.UseVisualStyleBackColor = True
        '
        'lblMem56
        '
        Me.lblMem56.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem56, "lblMem56")
        Me.lblMem56.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem56.Name = "lblMem56"
        Me.lblMem56.UseMnemonic = False
        '
        'lblMem55
        '
        Me.lblMem55.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem55, "lblMem55")
        Me.lblMem55.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem55.Name = "lblMem55"
        Me.lblMem55.UseMnemonic = False
        '
        'lblMem54
        '
        Me.lblMem54.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem54, "lblMem54")
        Me.lblMem54.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem54.Name = "lblMem54"
        Me.lblMem54.UseMnemonic = False
        '
        'lblMem53
        '
        Me.lblMem53.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem53, "lblMem53")
        Me.lblMem53.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem53.Name = "lblMem53"
        Me.lblMem53.UseMnemonic = False
        '
        'lblMem52
        '
        Me.lblMem52.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem52, "lblMem52")
        Me.lblMem52.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem52.Name = "lblMem52"
        Me.lblMem52.UseMnemonic = False
        '
        'lblMem51
        '
        Me.lblMem51.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem51, "lblMem51")
        Me.lblMem51.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem51.Name = "lblMem51"
        Me.lblMem51.UseMnemonic = False
        '
        'lblMem50
        '
        Me.lblMem50.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem50, "lblMem50")
        Me.lblMem50.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem50.Name = "lblMem50"
        Me.lblMem50.UseMnemonic = False
        '
        'lblMem49
        '
        Me.lblMem49.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem49, "lblMem49")
        Me.lblMem49.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem49.Name = "lblMem49"
        Me.lblMem49.UseMnemonic = False
        '
        'btnMem56
        '
        resources.ApplyResources(Me.btnMem56, "btnMem56")
        Me.btnMem56.Name = "btnMem56"
        Me.btnMem56.UseVisualStyleBackColor = True
        '
        'btnMem54
        '
        resources.ApplyResources(Me.btnMem54, "btnMem54")
        Me.btnMem54.Name = "btnMem54"
        Me.btnMem54.UseVisualStyleBackColor = True
        '
        'btnMem55
        '
        resources.ApplyResources(Me.btnMem55, "btnMem55")
        Me.btnMem55.Name = "btnMem55"
        Me.btnMem55.UseVisualStyleBackColor = True
        '
        'btnMem53
        '
        resources.ApplyResources(Me.btnMem53, "btnMem53")
        Me.btnMem53.Name = "btnMem53"
        Me.btnMem53.UseVisualStyleBackColor = True
        '
        'btnMem52
        '
        resources.ApplyResources(Me.btnMem52, "btnMem52")
        Me.btnMem52.Name = "btnMem52"
        Me.btnMem52.UseVisualStyleBackColor = True
        '
        'btnMem51
        '
        resources.ApplyResources(Me.btnMem51, "btnMem51")
        Me.btnMem51.Name = "btnMem51"
        Me.btnMem51.UseVisualStyleBackColor = True
        '
        'btnMem50
        '
        resources.ApplyResources(Me.btnMem50, "btnMem50")
        Me.btnMem50.Name = "btnMem50"
        Me.btnMem50.UseVisualStyleBackColor = True
        '
        'btnMem49
        '
        resources.ApplyResources(Me.btnMem49, "btnMem49")
        Me.btnMem49.Name = "btnMem49"
        Me.btnMem49.UseVisualStyleBackColor = True
        '
        'lblMem48
        '
        Me.lblMem48.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem48, "lblMem48")
        Me.lblMem48.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem48.Name = "lblMem48"
        Me.lblMem48.UseMnemonic = False
        '
        'lblMem47
        '
        Me.lblMem47.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem47, "lblMem47")
        Me.lblMem47.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem47.Name = "lblMem47"
        Me.lblMem47.UseMnemonic = False
        '
        'lblMem46
        '
        Me.lblMem46.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem46, "lblMem46")
        Me.lblMem46.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem46.Name = "lblMem46"
        Me.lblMem46.UseMnemonic = False
        '
        'lblMem45
        '
        Me.lblMem45.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem45, "lblMem45")
        Me.lblMem45.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem45.Name = "lblMem45"
        Me.lblMem45.UseMnemonic = False
        '
        'lblMem44
        '
        Me.lblMem44.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem44, "lblMem44")
        Me.lblMem44.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem44.Name = "lblMem44"
        Me.lblMem44.UseMnemonic = False
        '
        'lblMem43
        '
        Me.lblMem43.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem43, "lblMem43")
        Me.lblMem43.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem43.Name = "lblMem43"
        Me.lblMem43.UseMnemonic = False
        '
        'lblMem42
        '
        Me.lblMem42.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem42, "lblMem42")
        Me.lblMem42.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem42.Name = "lblMem42"
        Me.lblMem42.UseMnemonic = False
        '
        'lblMem41
        '
        Me.lblMem41.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem41, "lblMem41")
        Me.lblMem41.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem41.Name = "lblMem41"
        Me.lblMem41.UseMnemonic = False
        '
        'btnMem48
        '
        resources.ApplyResources(Me.btnMem48, "btnMem48")
        Me.btnMem48.Name = "btnMem48"
        Me.btnMem48.UseVisualStyleBackColor = True
        '
        'btnMem46
        '
        resources.ApplyResources(Me.btnMem46, "btnMem46")
        Me.btnMem46.Name = "btnMem46"
        Me.btnMem46.UseVisualStyleBackColor = True
        '
        'btnMem47
        '
        resources.ApplyResources(Me.btnMem47, "btnMem47")
        Me.btnMem47.Name = "btnMem47"
        Me.btnMem47.UseVisualStyleBackColor = True
        '
        'btnMem45
        '
        resources.ApplyResources(Me.btnMem45, "btnMem45")
        Me.btnMem45.Name = "btnMem45"
        Me.btnMem45.UseVisualStyleBackColor = True
        '
        'btnMem44
        '
        resources.ApplyResources(Me.btnMem44, "btnMem44")
        Me.btnMem44.Name = "btnMem44"
        Me.btnMem44.UseVisualStyleBackColor = True
        '
        'btnMem43
        '
        resources.ApplyResources(Me.btnMem43, "btnMem43")
        Me.btnMem43.Name = "btnMem43"
        Me.btnMem43.UseVisualStyleBackColor = True
        '
        'btnMem42
        '
        resources.ApplyResources(Me.btnMem42, "btnMem42")
        Me.btnMem42.Name = "btnMem42"
        Me.btnMem42.UseVisualStyleBackColor = True
        '
        'btnMem41
        '
        resources.ApplyResources(Me.btnMem41, "btnMem41")
        Me.btnMem41.Name = "btnMem41"
        Me.btnMem41.UseVisualStyleBackColor = True
        '
        'lblMem40
        '
        Me.lblMem40.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem40, "lblMem40")
        Me.lblMem40.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem40.Name = "lblMem40"
        Me.lblMem40.UseMnemonic = False
        '
        'lblMem39
        '
        Me.lblMem39.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem39, "lblMem39")
        Me.lblMem39.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem39.Name = "lblMem39"
        Me.lblMem39.UseMnemonic = False
        '
        'lblMem38
        '
        Me.lblMem38.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem38, "lblMem38")
        Me.lblMem38.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem38.Name = "lblMem38"
        Me.lblMem38.UseMnemonic = False
        '
        'lblMem37
        '
        Me.lblMem37.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem37, "lblMem37")
        Me.lblMem37.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem37.Name = "lblMem37"
        Me.lblMem37.UseMnemonic = False
        '
        'lblMem36
        '
        Me.lblMem36.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem36, "lblMem36")
        Me.lblMem36.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem36.Name = "lblMem36"
        Me.lblMem36.UseMnemonic = False
        '
        'lblMem35
        '
        Me.lblMem35.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem35, "lblMem35")
        Me.lblMem35.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem35.Name = "lblMem35"
        Me.lblMem35.UseMnemonic = False
        '
        'lblMem34
        '
        Me.lblMem34.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem34, "lblMem34")
        Me.lblMem34.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem34.Name = "lblMem34"
        Me.lblMem34.UseMnemonic = False
        '
        'lblMem33
        '
        Me.lblMem33.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.lblMem33, "lblMem33")
        Me.lblMem33.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblMem33.Name = "lblMem33"
        Me.lblMem33.UseMnemonic = False
        '
        'btnMem40
        '
        resources.ApplyResources(Me.btnMem40, "btnMem40")
        Me.btnMem40.Name = "btnMem40"
        Me.btnMem40.UseVisualStyleBackColor = True
        '
        'btnMem38
        '
        resources.ApplyResources(Me.btnMem38, "btnMem38")
        Me.btnMem38.Name = "btnMem38"
        Me.btnMem38.UseVisualStyleBackColor = True
        '
        'btnMem39
        '
        resources.ApplyResources(Me.btnMem39, "btnMem39")
        Me.btnMem39.Name = "btnMem39"
        Me.btnMem39.UseVisualStyleBackColor = True
        '
        'btnMem37
        '
        resources.ApplyResources(Me.btnMem37, "btnMem37")
        Me.btnMem37.Name = "btnMem37"
        Me.btnMem37.UseVisualStyleBackColor = True
        '
        'btnMem36
        '
        resources.ApplyResources(Me.btnMem36, "btnMem36")
        Me.btnMem36.Name = "btnMem36"
        Me.btnMem36.UseVisualStyleBackColor = True
        '
        'btnMem35
        '
        resources.ApplyResources(Me.btnMem35, "btnMem35")
        Me.btnMem35.Name = "btnMem35"
        Me.btnMem35.UseVisualStyleBackColor = True
        '
        'btnMem34
        '
        resources.ApplyResources(Me.btnMem34, "btnMem34")
        Me.btnMem34.Name = "btnMem34"
        Me.btnMem34.UseVisualStyleBackColor = True
        '
        'btnMem33
        '
        resources.ApplyResources(Me.btnMem33, "btnMem33")
        Me.btnMem33.Name = "btnMem33"
        Me.btnMem33.UseVisualStyleBackColor = True
        '
        'frmSavePresetMemory
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblMem64)
        Me.Controls.Add(Me.lblMem63)
        Me.Controls.Add(Me.lblMem62)
        Me.Controls.Add(Me.lblMem61)
        Me.Controls.Add(Me.lblMem60)
        Me.Controls.Add(Me.lblMem59)
        Me.Controls.Add(Me.lblMem58)
        Me.Controls.Add(Me.lblMem57)
        Me.Controls.Add(Me.btnMem64)
        Me.Controls.Add(Me.btnMem62)
        Me.Controls.Add(Me.btnMem63)
        Me.Controls.Add(Me.btnMem61)
        Me.Controls.Add(Me.btnMem60)
        Me.Controls.Add(Me.btnMem59)
        Me.Controls.Add(Me.btnMem58)
        Me.Controls.Add(Me.btnMem57)
        Me.Controls.Add(Me.lblMem56)
        Me.Controls.Add(Me.lblMem55)
        Me.Controls.Add(Me.lblMem54)
        Me.Controls.Add(Me.lblMem53)
        Me.Controls.Add(Me.lblMem52)
        Me.Controls.Add(Me.lblMem51)
        Me.Controls.Add(Me.lblMem50)
        Me.Controls.Add(Me.lblMem49)
        Me.Controls.Add(Me.btnMem56)
        Me.Controls.Add(Me.btnMem54)
        Me.Controls.Add(Me.btnMem55)
        Me.Controls.Add(Me.btnMem53)
        Me.Controls.Add(Me.btnMem52)
        Me.Controls.Add(Me.btnMem51)
        Me.Controls.Add(Me.btnMem50)
        Me.Controls.Add(Me.btnMem49)
        Me.Controls.Add(Me.lblMem48)
        Me.Controls.Add(Me.lblMem47)
        Me.Controls.Add(Me.lblMem46)
        Me.Controls.Add(Me.lblMem45)
        Me.Controls.Add(Me.lblMem44)
        Me.Controls.Add(Me.lblMem43)
        Me.Controls.Add(Me.lblMem42)
        Me.Controls.Add(Me.lblMem41)
        Me.Controls.Add(Me.btnMem48)
        Me.Controls.Add(Me.btnMem46)
        Me.Controls.Add(Me.btnMem47)
        Me.Controls.Add(Me.btnMem45)
        Me.Controls.Add(Me.btnMem44)
        Me.Controls.Add(Me.btnMem43)
        Me.Controls.Add(Me.btnMem42)
        Me.Controls.Add(Me.btnMem41)
        Me.Controls.Add(Me.lblMem40)
        Me.Controls.Add(Me.lblMem39)
        Me.Controls.Add(Me.lblMem38)
        Me.Controls.Add(Me.lblMem37)
        Me.Controls.Add(Me.lblMem36)
        Me.Controls.Add(Me.lblMem35)
        Me.Controls.Add(Me.lblMem34)
        Me.Controls.Add(Me.lblMem33)
        Me.Controls.Add(Me.btnMem40)
        Me.Controls.Add(Me.btnMem38)
        Me.Controls.Add(Me.btnMem39)
        Me.Controls.Add(Me.btnMem37)
        Me.Controls.Add(Me.btnMem36)
        Me.Controls.Add(Me.btnMem35)
        Me.Controls.Add(Me.btnMem34)
        Me.Controls.Add(Me.btnMem33)
        Me.Controls.Add(Me.lblMem32)
        Me.Controls.Add(Me.lblMem31)
        Me.Controls.Add(Me.lblMem30)
        Me.Controls.Add(Me.lblMem29)
        Me.Controls.Add(Me.lblMem28)
        Me.Controls.Add(Me.lblMem27)
        Me.Controls.Add(Me.lblMem26)
        Me.Controls.Add(Me.lblMem25)
        Me.Controls.Add(Me.btnMem32)
        Me.Controls.Add(Me.btnMem30)
        Me.Controls.Add(Me.btnMem31)
        Me.Controls.Add(Me.btnMem29)
        Me.Controls.Add(Me.btnMem28)
        Me.Controls.Add(Me.btnMem27)
        Me.Controls.Add(Me.btnMem26)
        Me.Controls.Add(Me.btnMem25)
        Me.Controls.Add(Me.lblMem24)
        Me.Controls.Add(Me.lblMem23)
        Me.Controls.Add(Me.lblMem22)
        Me.Controls.Add(Me.lblMem21)
        Me.Controls.Add(Me.lblMem20)
        Me.Controls.Add(Me.lblMem19)
        Me.Controls.Add(Me.lblMem18)
        Me.Controls.Add(Me.lblMem17)
        Me.Controls.Add(Me.btnMem24)
        Me.Controls.Add(Me.btnMem22)
        Me.Controls.Add(Me.btnMem23)
        Me.Controls.Add(Me.btnMem21)
        Me.Controls.Add(Me.btnMem20)
        Me.Controls.Add(Me.btnMem19)
        Me.Controls.Add(Me.btnMem18)
        Me.Controls.Add(Me.btnMem17)
        Me.Controls.Add(Me.lblMem16)
        Me.Controls.Add(Me.lblMem15)
        Me.Controls.Add(Me.lblMem14)
        Me.Controls.Add(Me.lblMem13)
        Me.Controls.Add(Me.lblMem12)
        Me.Controls.Add(Me.lblMem11)
        Me.Controls.Add(Me.lblMem10)
        Me.Controls.Add(Me.lblMem9)
        Me.Controls.Add(Me.btnMem16)
        Me.Controls.Add(Me.btnMem14)
        Me.Controls.Add(Me.btnMem15)
        Me.Controls.Add(Me.btnMem13)
        Me.Controls.Add(Me.btnMem12)
        Me.Controls.Add(Me.btnMem11)
        Me.Controls.Add(Me.btnMem10)
        Me.Controls.Add(Me.btnMem9)
        Me.Controls.Add(Me.lblMem8)
        Me.Controls.Add(Me.lblMem7)
        Me.Controls.Add(Me.lblMem6)
        Me.Controls.Add(Me.lblMem5)
        Me.Controls.Add(Me.lblMem4)
        Me.Controls.Add(Me.lblMem3)
        Me.Controls.Add(Me.lblMem2)
        Me.Controls.Add(Me.lblMem1)
        Me.Controls.Add(Me.btnMem8)
        Me.Controls.Add(Me.btnMem6)
        Me.Controls.Add(Me.btnMem7)
        Me.Controls.Add(Me.btnMem5)
        Me.Controls.Add(Me.btnMem4)
        Me.Controls.Add(Me.btnMem3)
        Me.Controls.Add(Me.btnMem2)
        Me.Controls.Add(Me.btnMem1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSavePresetMemory"
        Me.ShowInTaskbar = False
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblMem32 As System.Windows.Forms.Label
    Friend WithEvents lblMem31 As System.Windows.Forms.Label
    Friend WithEvents lblMem30 As System.Windows.Forms.Label
    Friend WithEvents lblMem29 As System.Windows.Forms.Label
    Friend WithEvents lblMem28 As System.Windows.Forms.Label
    Friend WithEvents lblMem27 As System.Windows.Forms.Label
    Friend WithEvents lblMem26 As System.Windows.Forms.Label
    Friend WithEvents lblMem25 As System.Windows.Forms.Label
    Friend WithEvents btnMem32 As System.Windows.Forms.Button
    Friend WithEvents btnMem30 As System.Windows.Forms.Button
    Friend WithEvents btnMem31 As System.Windows.Forms.Button
    Friend WithEvents btnMem29 As System.Windows.Forms.Button
    Friend WithEvents btnMem28 As System.Windows.Forms.Button
    Friend WithEvents btnMem27 As System.Windows.Forms.Button
    Friend WithEvents btnMem26 As System.Windows.Forms.Button
    Friend WithEvents btnMem25 As System.Windows.Forms.Button
    Friend WithEvents lblMem24 As System.Windows.Forms.Label
    Friend WithEvents lblMem23 As System.Windows.Forms.Label
    Friend WithEvents lblMem22 As System.Windows.Forms.Label
    Friend WithEvents lblMem21 As System.Windows.Forms.Label
    Friend WithEvents lblMem20 As System.Windows.Forms.Label
    Friend WithEvents lblMem19 As System.Windows.Forms.Label
    Friend WithEvents lblMem18 As System.Windows.Forms.Label
    Friend WithEvents lblMem17 As System.Windows.Forms.Label
    Friend WithEvents btnMem24 As System.Windows.Forms.Button
    Friend WithEvents btnMem22 As System.Windows.Forms.Button
    Friend WithEvents btnMem23 As System.Windows.Forms.Button
    Friend WithEvents btnMem21 As System.Windows.Forms.Button
    Friend WithEvents btnMem20 As System.Windows.Forms.Button
    Friend WithEvents btnMem19 As System.Windows.Forms.Button
    Friend WithEvents btnMem18 As System.Windows.Forms.Button
    Friend WithEvents btnMem17 As System.Windows.Forms.Button
    Friend WithEvents lblMem16 As System.Windows.Forms.Label
    Friend WithEvents lblMem15 As System.Windows.Forms.Label
    Friend WithEvents lblMem14 As System.Windows.Forms.Label
    Friend WithEvents lblMem13 As System.Windows.Forms.Label
    Friend WithEvents lblMem12 As System.Windows.Forms.Label
    Friend WithEvents lblMem11 As System.Windows.Forms.Label
    Friend WithEvents lblMem10 As System.Windows.Forms.Label
    Friend WithEvents lblMem9 As System.Windows.Forms.Label
    Friend WithEvents btnMem16 As System.Windows.Forms.Button
    Friend WithEvents btnMem14 As System.Windows.Forms.Button
    Friend WithEvents btnMem15 As System.Windows.Forms.Button
    Friend WithEvents btnMem13 As System.Windows.Forms.Button
    Friend WithEvents btnMem12 As System.Windows.Forms.Button
    Friend WithEvents btnMem11 As System.Windows.Forms.Button
    Friend WithEvents btnMem10 As System.Windows.Forms.Button
    Friend WithEvents btnMem9 As System.Windows.Forms.Button
    Friend WithEvents lblMem8 As System.Windows.Forms.Label
    Friend WithEvents lblMem7 As System.Windows.Forms.Label
    Friend WithEvents lblMem6 As System.Windows.Forms.Label
    Friend WithEvents lblMem5 As System.Windows.Forms.Label
    Friend WithEvents lblMem4 As System.Windows.Forms.Label
    Friend WithEvents lblMem3 As System.Windows.Forms.Label
    Friend WithEvents lblMem2 As System.Windows.Forms.Label
    Friend WithEvents lblMem1 As System.Windows.Forms.Label
    Friend WithEvents btnMem8 As System.Windows.Forms.Button
    Friend WithEvents btnMem6 As System.Windows.Forms.Button
    Friend WithEvents btnMem7 As System.Windows.Forms.Button
    Friend WithEvents btnMem5 As System.Windows.Forms.Button
    Friend WithEvents btnMem4 As System.Windows.Forms.Button
    Friend WithEvents btnMem3 As System.Windows.Forms.Button
    Friend WithEvents btnMem2 As System.Windows.Forms.Button
    Friend WithEvents btnMem1 As System.Windows.Forms.Button
    Friend WithEvents lblMem64 As System.Windows.Forms.Label
    Friend WithEvents lblMem63 As System.Windows.Forms.Label
    Friend WithEvents lblMem62 As System.Windows.Forms.Label
    Friend WithEvents lblMem61 As System.Windows.Forms.Label
    Friend WithEvents lblMem60 As System.Windows.Forms.Label
    Friend WithEvents lblMem59 As System.Windows.Forms.Label
    Friend WithEvents lblMem58 As System.Windows.Forms.Label
    Friend WithEvents lblMem57 As System.Windows.Forms.Label
    Friend WithEvents btnMem64 As System.Windows.Forms.Button
    Friend WithEvents btnMem62 As System.Windows.Forms.Button
    Friend WithEvents btnMem63 As System.Windows.Forms.Button
    Friend WithEvents btnMem61 As System.Windows.Forms.Button
    Friend WithEvents btnMem60 As System.Windows.Forms.Button
    Friend WithEvents btnMem59 As System.Windows.Forms.Button
    Friend WithEvents btnMem58 As System.Windows.Forms.Button
    Friend WithEvents btnMem57 As System.Windows.Forms.Button
    Friend WithEvents lblMem56 As System.Windows.Forms.Label
    Friend WithEvents lblMem55 As System.Windows.Forms.Label
    Friend WithEvents lblMem54 As System.Windows.Forms.Label
    Friend WithEvents lblMem53 As System.Windows.Forms.Label
    Friend WithEvents lblMem52 As System.Windows.Forms.Label
    Friend WithEvents lblMem51 As System.Windows.Forms.Label
    Friend WithEvents lblMem50 As System.Windows.Forms.Label
    Friend WithEvents lblMem49 As System.Windows.Forms.Label
    Friend WithEvents btnMem56 As System.Windows.Forms.Button
    Friend WithEvents btnMem54 As System.Windows.Forms.Button
    Friend WithEvents btnMem55 As System.Windows.Forms.Button
    Friend WithEvents btnMem53 As System.Windows.Forms.Button
    Friend WithEvents btnMem52 As System.Windows.Forms.Button
    Friend WithEvents btnMem51 As System.Windows.Forms.Button
    Friend WithEvents btnMem50 As System.Windows.Forms.Button
    Friend WithEvents btnMem49 As System.Windows.Forms.Button
    Friend WithEvents lblMem48 As System.Windows.Forms.Label
    Friend WithEvents lblMem47 As System.Windows.Forms.Label
    Friend WithEvents lblMem46 As System.Windows.Forms.Label
    Friend WithEvents lblMem45 As System.Windows.Forms.Label
    Friend WithEvents lblMem44 As System.Windows.Forms.Label
    Friend WithEvents lblMem43 As System.Windows.Forms.Label
    Friend WithEvents lblMem42 As System.Windows.Forms.Label
    Friend WithEvents lblMem41 As System.Windows.Forms.Label
    Friend WithEvents btnMem48 As System.Windows.Forms.Button
    Friend WithEvents btnMem46 As System.Windows.Forms.Button
    Friend WithEvents btnMem47 As System.Windows.Forms.Button
    Friend WithEvents btnMem45 As System.Windows.Forms.Button
    Friend WithEvents btnMem44 As System.Windows.Forms.Button
    Friend WithEvents btnMem43 As System.Windows.Forms.Button
    Friend WithEvents btnMem42 As System.Windows.Forms.Button
    Friend WithEvents btnMem41 As System.Windows.Forms.Button
    Friend WithEvents lblMem40 As System.Windows.Forms.Label
    Friend WithEvents lblMem39 As System.Windows.Forms.Label
    Friend WithEvents lblMem38 As System.Windows.Forms.Label
    Friend WithEvents lblMem37 As System.Windows.Forms.Label
    Friend WithEvents lblMem36 As System.Windows.Forms.Label
    Friend WithEvents lblMem35 As System.Windows.Forms.Label
    Friend WithEvents lblMem34 As System.Windows.Forms.Label
    Friend WithEvents lblMem33 As System.Windows.Forms.Label
    Friend WithEvents btnMem40 As System.Windows.Forms.Button
    Friend WithEvents btnMem38 As System.Windows.Forms.Button
    Friend WithEvents btnMem39 As System.Windows.Forms.Button
    Friend WithEvents btnMem37 As System.Windows.Forms.Button
    Friend WithEvents btnMem36 As System.Windows.Forms.Button
    Friend WithEvents btnMem35 As System.Windows.Forms.Button
    Friend WithEvents btnMem34 As System.Windows.Forms.Button
    Friend WithEvents btnMem33 As System.Windows.Forms.Button
End Class
