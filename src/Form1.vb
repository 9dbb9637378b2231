''' <summary>
''' Main time-clock window. On load, if timeClass.checkDB returns True the punch-in button is
''' disabled, otherwise the punch-out button is, and the project dropdown is filled from
''' tbl_projects through doSelect. Punch-in needs a selected project, strips single quotes from the
''' description, hands the whole form to punchIn, then swaps which button is enabled. Punch-out
''' calls punchOut and swaps them back. Menu items open the project and report forms as modal
''' dialogs.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' One dbclass instance handles every database call made from this form.
    ''' </summary>
    Public timeClass As New dbclass
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'check to see if user punched in, if true disable punch in button, if false disable punch out button
        If timeClass.checkDB = True Then
            btnPunchIn.Enabled = False
        Else
            btnPunchOut.Enabled = False
        End If
        Call getProject()

    End Sub


    Private Sub btnPunchIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPunchIn.Click
        ' SelectedIndex is -1 when no project is chosen, so a punch-in without one stops here.
        If dropProject.SelectedIndex < 0 Then
            MessageBox.Show("Invalid Project Name, please add a project name")
            Exit Sub
        End If
        Dim s As String = txtDesc.Text
        ' Single quotes are removed and written back into txtDesc before punchIn gets the form, so
        ' "Bob's fix" becomes "Bobs fix"; both branches then do the same steps.
        If s.IndexOf("'") >= 0 Then
            s = s.Replace("'", "")
            txtDesc.Text = s
            timeClass.punchIn(Me)
            MessageBox.Show("Time entered", "Punch IN", MessageBoxButtons.OK)
            txtDesc.Clear()
            btnPunchOut.Enabled = True
            btnPunchIn.Enabled = False
        Else
            timeClass.punchIn(Me)
            MessageBox.Show("Time entered", "Punch IN", MessageBoxButtons.OK)
            txtDesc.Clear()
            btnPunchOut.Enabled = True
            btnPunchIn.Enabled = False
        End If
    End Sub

    Private Sub btnPunchOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPunchOut.Click
        timeClass.punchOut()
        MessageBox.Show("Time entered", "Punch OUT", MessageBoxButtons.OK)
        btnPunchIn.Enabled = True
        btnPunchOut.Enabled = False
    End Sub


    Private Sub AddProjectToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddProjectToolStripMenuItem.Click
        Dim addProject As New Form2
        addProject.ShowDialog()
    End Sub
    Public Sub getProject() 'get available project names from db
        ' Clearing first stops repeated calls, such as the one after Form2 adds a project, from
        ' duplicating entries.
        dropProject.Items.Clear()
        Dim sql As String = "SELECT project_id, project_name from tbl_projects"
        Dim myData As DataSet = timeClass.doSelect(sql)
        ' A Nothing result leaves the dropdown empty.
        If Not (myData Is Nothing) Then
            Dim myTable As DataTable = myData.Tables(0)
            For Each r As DataRow In myTable.Rows
                dropProject.Items.Add(r("project_name"))
            Next
        End If
    End Sub


    Private Sub DeleteProjectNameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteProjectNameToolStripMenuItem.Click
        Dim form3 As New Form3
        form3.ShowDialog()
    End Sub

    Private Sub ViewReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewReportToolStripMenuItem.Click
        Dim myTable As New frmTrackTable
        myTable.ShowDialog()
    End Sub
End Class
