Imports System.IO
Imports System.Reflection
Imports ClosedXML.Excel
Imports R = LorbeLio.My.Resources.Resources

' Unit data > Export against the stand-in, through the main window's menu, the file dialog and the message box.
Public Class ExportTests

    Private Shared Function Field(o As Object, name As String) As Object
        Dim t = o.GetType()
        Do Until t.GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic) IsNot Nothing
            t = t.BaseType
        Loop
        Return t.GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(o)
    End Function

    ''' <summary>Clicks Export, types the path into the save dialog and answers the message boxes; returns their texts.</summary>
    Private Shared Function Export(f As frmMainPanel, path As String) As List(Of String)
        Dim texts As New List(Of String)
        Using t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   For Each d In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Visible).ToList()
                                       If d.GetType().Name = "MessageBoxForm" Then
                                           texts.Add(Field(d, "msgbox_text")) : d.DialogResult = DialogResult.OK
                                       ElseIf d.GetType().Name = "DialogForm" Then
                                           Dim owner = Field(d, "owner")
                                           DirectCast(Field(owner, "fileNameComboBox"), ComboBox).Text = path
                                           DirectCast(Field(owner, "openSaveButton"), Button).PerformClick()
                                       End If
                                   Next
                               End Sub
            t.Start()
            f.ExportToolStripMenuItem.PerformClick()
        End Using
        Return texts
    End Function

    ''' <summary>
    ''' A routing and an input's EDID set on the unit beforehand are read by the export and written to the workbook;
    ''' a path with a character no path holds is refused.
    ''' </summary>
    <Theory>
    <InlineData("unit", "CompleteWriteFile")>
    <InlineData("a<b", "IllegalValue")>
    Public Sub ExportWritesTheUnitsSettings(name As String, message As String)
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & name)
        Using s As New StandIn("DALSAVEL-S08")
            s.Ask("@SSW,5,3")
            s.Ask("@SVF,2,7")
            Ui.Run(Sub() Assert.Equal({R.ResourceManager.GetString(message)}, Export(s.OpenMainPanel(), path)))
        End Using
        Assert.Equal(message = "CompleteWriteFile", File.Exists(path))
        If Not File.Exists(path) Then Return
        Using stream = File.OpenRead(path), book As New XLWorkbook(stream)
            Dim Cells = Function(sheet As String, row As Integer) String.Join(",", book.Worksheet(sheet).Row(row).Cells(1, 3).Select(Function(c) c.GetString()))
            Assert.Equal("VIDEO,3,5", Cells("CROSS_POINT", 3))
            Assert.Equal("RESOLUTION,2,7", Cells("EDID", 2))
        End Using
        File.Delete(path)
    End Sub

    <Fact>
    Public Sub ExportIsDisabledOutsideTheDALSAVEL2Series()
        Using s As New StandIn("DALSAVEL-32")
            Ui.Run(Sub() Assert.False(s.OpenMainPanel().ExportToolStripMenuItem.Enabled))
        End Using
    End Sub

End Class
