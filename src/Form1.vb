''' <summary>
''' Shows the machine name and load time in the status bar, and asks for confirmation before the
''' form closes.
''' </summary>
Public Class Form1

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.TermNameStatusDisplay.Text = My.Computer.Name
        Me.MessageStatusDisplay.Text = ""
        ' Set once at load; nothing here refreshes it.
        Me.DateStatusDisplay.Text = Now.ToString
    End Sub

    Protected Overridable Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Other close reasons, such as Windows shutdown, close without asking.
        If e.CloseReason = CloseReason.ApplicationExitCall OrElse _
            e.CloseReason = CloseReason.FormOwnerClosing OrElse _
            e.CloseReason = CloseReason.UserClosing Then
            ' Cancel is the default button, so pressing Enter keeps the form open.
            If MessageBox.Show("終了します。", Me.Text, MessageBoxButtons.OKCancel, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = DialogResult.Cancel Then
                e.Cancel = True
            End If
        End If
    End Sub
End Class
