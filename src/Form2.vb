''' <summary>
''' Handles the three buttons of Form1's unsaved-changes prompt, acting on the default Form1
''' instance: every button hides this form, and save or don't-save then call valju.
''' </summary>
Public Class Form2

    Private Sub salvestanupp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles salvestanupp.Click
        Me.Visible = False
        Form1.SalvestaToolStripMenuItem_Click(sender, e)
        Form1.valju()
    End Sub

    Private Sub arasalvestanupp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles arasalvestanupp.Click
        Me.Visible = False
        Form1.muudetud = False
        Form1.valju()
    End Sub

    Private Sub tyhistanupp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tyhistanupp.Click
        ' Cancel only hides, leaving Form1 and its edits open.
        Me.Visible = False
    End Sub
End Class
