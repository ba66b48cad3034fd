' Stand-in for the host program's helpers (Syvoza.slTools): only the members that the module calls.
Namespace slTools
    ''' <summary>An item of a bound list: the text shown (Value) and its id (ID).</summary>
    Public Class ListItem
        Public Property Value As String
        Public Property ID As Object

        Public Sub New(ByVal value As String, ByVal id As Object)
            Me.Value = value
            Me.ID = id
        End Sub
    End Class

    Public Class cTools
        Public Shared Function IsInteger(ByVal text As String) As Boolean
            Dim result As Integer
            Return Integer.TryParse(text, result)
        End Function
    End Class

    ''' <summary>Shows a message box and keeps what it last showed.</summary>
    Public Class SyvozaMessage
        ''' <summary>False keeps the box from showing: only a test's own call sets it.</summary>
        Public Shared ShowBox As Boolean = True
        Public Shared LastText As String

        Public Shared Sub Show(ByVal text As String, ByVal caption As String)
            LastText = text
            If ShowBox Then MessageBox.Show(text, caption)
        End Sub

        Public Shared Sub Show(ByVal title As String, ByVal text As String, ByVal caption As String)
            Show(title & Environment.NewLine & text, caption)
        End Sub
    End Class
End Namespace
