''' <summary>
''' Puts JournalText into RT and uses RacBr as the window title when the form is first shown, and
''' the close button closes the form.
''' </summary>
Public Class Journal

    Public RacBr As String
    Public JournalText As String

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Sub Journal_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Me.Text = RacBr
        RT.Text = JournalText
    End Sub


End Class
