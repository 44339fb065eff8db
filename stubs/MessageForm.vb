' Stand-in for the UI framework's message window (see README.md): a modal window that shows a
' message with an OK button.
Namespace MicroFour.StrataFrame.Messaging

    Public Class MessageForm
        Inherits Form

        Public Shared Sub ShowMessage(ByVal message As String)
            Using form As New MessageForm()
                Dim ok As New Button() With {.Text = "OK", .DialogResult = DialogResult.OK, .Dock = DockStyle.Bottom}
                form.Controls.Add(New Label() With {.Text = message, .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter})
                form.Controls.Add(ok)
                form.AcceptButton = ok
                form.FormBorderStyle = FormBorderStyle.FixedDialog
                form.StartPosition = FormStartPosition.CenterParent
                form.ClientSize = New Size(360, 100)
                form.ShowDialog()
            End Using
        End Sub

    End Class

End Namespace
