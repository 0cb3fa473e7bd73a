' The start: does the host program's part and no more. It sets the connection string of the host's
' database from its first argument and opens the module's options dialog.
Module Program
    Sub Main(ByVal args As String())
        SplioExport.def.gCxString = args(0)
        Using frm As New extSplio.frmOptions
            frm.ShowDialog()
        End Using
    End Sub
End Module
