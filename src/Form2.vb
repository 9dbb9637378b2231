''' <summary>
''' Dialog for adding a project: an empty name is refused, otherwise the form goes to addProject,
''' and on True the dropdown of the Form1 default instance is refreshed and the dialog closes.
''' </summary>
Public Class Form2
    Private insertProj As New dbclass
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        If txtProjectname.Text = "" Then
            MsgBox("Please enter the project name", MsgBoxStyle.Critical)
        ElseIf insertProj.addProject(Me) = True Then
            MsgBox("Project name inserted", MsgBoxStyle.Information)
            Form1.getProject()
            Me.Close()
        End If
    End Sub
End Class
