Public Class frmVersion

    Private Sub frmVersion_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lblSystem.Text = SYSTEM_NAME
        lblMachine.Text = MACHINE_NAME
        lblVersion.Text = "Version " & SOFTWARE_VERSION & " " & SOFTWARE_REVISION & "  " & SOFTWARE_DATE
        ' The unit's model and firmware are shown only while a unit is connected.
        lblModel.Visible = stDemoFlag = False AndAlso gTimeOutFlag = False AndAlso stGIVMachineName <> ""
        lblModel.Text = stGIVMachineName & "  Version " & stGIVMachineVersion
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Me.Close()
    End Sub

End Class
