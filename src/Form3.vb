''' <summary>
''' Lets the user pick a project name from tbl_projects and remove it. Load fills dropProject with
''' names only. Delete passes the whole form to dbclass.deleteProject, which reads the choice from
''' it. On success, Delete reloads Form1's list and closes.
''' </summary>
Public Class Form3
    Private deleteProj As New dbclass
    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim myData As DataSet = deleteProj.doSelect("SELECT project_id, project_name from tbl_projects")
        For Each r As DataRow In myData.Tables(0).Rows
            dropProject.Items.Add(r("project_name"))
        Next
    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        ' An empty Text means nothing was picked, so dbclass is not called at all.
        If dropProject.Text = "" Then
            MsgBox("Please select the project name", MsgBoxStyle.Critical)
        ElseIf deleteProj.deleteProject(Me) = True Then
            MsgBox("Project name deleted", MsgBoxStyle.Information)
            ' Reload the project list so the deleted name is gone.
            Form1.getProject()
            Me.Close()
        End If
    End Sub
End Class
