''' <summary>
''' Shows the UpdataM window when the version menu item is clicked, and ends the whole process once
''' this window has closed.
''' </summary>
Public Class Form1
    Private Sub 版本信息ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 版本信息ToolStripMenuItem.Click
        UpdataM.Show()
    End Sub

    Private Sub Form1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        End
    End Sub
End Class
