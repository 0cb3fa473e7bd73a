' Stand-in for the host program's tools (Syvoza.slTools): only the members that frmOptions calls.
' SyvozaMessage writes to standard output instead of showing a modal window, so that runs and
' tests can read what the dialog says.
Namespace slTools
    Public Class cTools
        Public Shared Function IsInteger(ByVal text As String) As Boolean
            Return Integer.TryParse(text, 0)
        End Function
    End Class

    Public Class SyvozaMessage
        Public Shared Sub Show(ByVal text As String, ByVal caption As String)
            Console.WriteLine("[{0}] {1}", caption, text)
        End Sub

        Public Shared Sub Show(ByVal text As String, ByVal detail As String, ByVal caption As String)
            Console.WriteLine("[{0}] {1}: {2}", caption, text, detail)
        End Sub
    End Class

    ''' <summary>
    ''' A text to display (Value) and the key it stands for (ID).
    ''' </summary>
    Public Class ListItem
        Public Sub New(ByVal value As String, ByVal id As Object)
            Me.Value = value
            Me.ID = id
        End Sub

        Public Property Value As String
        Public Property ID As Object
    End Class
End Namespace
