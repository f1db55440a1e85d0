' Holds an XlsxWriter, created by the constructor and replaceable through the public property.
Imports BRIVIRIO.Xlsx

Public Class XlsxFile

    Sub New()
        Me.Writer = New XlsxWriter
    End Sub

    Public Property Writer As XlsxWriter

    Public Sub Write()

    End Sub

End Class
