''' <summary>
''' One test a job, through the program's own forms and dbclass. Each test starts from a database
''' made from db1.sql beside the test exe, where dbclass opens it. No test clicks a handler that
''' shows a MsgBox: the box is modal, so the tests do what the handler does around it.
''' </summary>
Public Class JobTests
    Implements IDisposable

    ''' <summary>
    ''' Used to call dbclass directly and to read tables back; each form under test makes its own
    ''' dbclass.
    ''' </summary>
    Private db As New TimeTrack.dbclass

    Public Sub New()
        ' File.Delete does nothing when the file is missing, so the first run needs no check, and
        ' later runs never inherit rows from an earlier test.
        IO.File.Delete(IO.Path.Combine(Application.StartupPath, "db1.mdb"))
        ' sqlite3 creates db1.mdb and runs the script in it; the inner quotes keep ".read db1.sql"
        ' as one argument.
        Dim info As New Diagnostics.ProcessStartInfo("sqlite3", "db1.mdb "".read db1.sql""")
        info.WorkingDirectory = Application.StartupPath
        info.UseShellExecute = False
        ' Without the wait a test could query before the script has made the tables.
        Diagnostics.Process.Start(info).WaitForExit()
    End Sub

    ' The main window is the default instance that the application framework starts and that
    ' Form2 and Form3 refresh.
    Private Function MainForm() As TimeTrack.Form1
        ' After Dispose sets this instance to Nothing, the next read builds a new Form1.
        Dim f As TimeTrack.Form1 = TimeTrack.My.MyProject.Forms.Form1
        ' Show raises the form's Load event, so callers see the form as it is after loading.
        f.Show()
        Return f
    End Function

    Private Sub AddProject(ByVal name As String)
        Dim f As New TimeTrack.Form2
        f.txtProjectname.Text = name
        ' dbclass takes the form itself and reads the name from txtProjectname, so the form never
        ' has to be shown.
        Assert.True(db.addProject(f))
    End Sub

    Private Function PunchIn(ByVal project As String, ByVal desc As String) As TimeTrack.Form1
        Dim f As TimeTrack.Form1 = MainForm()
        ' Picks the project as a user would; punchIn is then given the whole form.
        f.dropProject.SelectedItem = project
        f.txtDesc.Text = desc
        Assert.True(f.timeClass.punchIn(f))
        Return f
    End Function

    ''' <summary>
    ''' Runs a write once while db1.mdb is moved away, so that it fails, then once more with the file
    ''' back, and gives the second result. The MsgBox that dbclass shows on a failure is closed.
    ''' </summary>
    Private Function WriteAfterFailedWrite(ByVal write As Func(Of Boolean)) As Boolean
        Dim file As String = IO.Path.Combine(Application.StartupPath, "db1.mdb")
        Dim closer As New Timer With {.Interval = 200}
        ' Every 200 ms the tick closes each open form whose Modal is True, so a blocking dialog
        ' shown during the write does not stall the test.
        AddHandler closer.Tick, Sub() Application.OpenForms.Cast(Of Form).Where(Function(b) b.Modal).ToList.ForEach(Sub(b) b.Close())
        closer.Start()
        ' With the file moved away, the first write cannot reach the seeded database and must
        ' return False.
        IO.File.Move(file, file & ".away")
        Assert.False(write())
        ' Opening a missing SQLite file can create an empty one, so whatever sits at this path is
        ' removed before the seeded file returns.
        IO.File.Delete(file)
        IO.File.Move(file & ".away", file)
        ' The second result shows that the failure left nothing that blocks the next write.
        WriteAfterFailedWrite = write()
        closer.Dispose()
    End Function

    Private Function Track() As DataTable
        ' Ordering by ID gives a fixed row order, which the tests index by position.
        Return db.doSelect("SELECT * from tbl_track ORDER BY ID").Tables(0)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Clearing the default instance makes the next test's MainForm build a fresh Form1 against
        ' its fresh database.
        TimeTrack.My.MyProject.Forms.Form1 = Nothing
    End Sub

    <Fact>
    Public Sub StartListsProjectsAndEnablesInOrOutByOpenEntry()
        AddProject("Alpha")
        AddProject("Beta")
        Dim f As TimeTrack.Form1 = MainForm()
        Assert.Equal(New Object() {"Alpha", "Beta"}, f.dropProject.Items.Cast(Of Object).ToArray)
        Assert.True(f.btnPunchIn.Enabled)
        Assert.False(f.btnPunchOut.Enabled)

        PunchIn("Alpha", "work")
        ' Dropping the instance forces a newly loaded Form1, so the button states reflect the open
        ' entry.
        TimeTrack.My.MyProject.Forms.Form1 = Nothing
        f = MainForm()
        Assert.False(f.btnPunchIn.Enabled)
        Assert.True(f.btnPunchOut.Enabled)
    End Sub

    <Fact>
    Public Sub PunchInRecordsProjectDateDescriptionAndTimeIn()
        AddProject("Alpha")
        AddProject("Beta")
        Dim f As TimeTrack.Form1 = PunchIn("Beta", "Bobs fix")
        Dim r As DataRow = Track().Rows(0)
        ' project_id holds the project name, not a number.
        Assert.Equal("Beta", r("project_id"))
        Assert.Equal(f.DateTimePicker1.Text, r("projdate"))
        Assert.NotEqual("", f.DateTimePicker1.Text)
        Assert.Equal("Bobs fix", r("jobdesc"))
        Assert.Matches("^\d\d:\d\d:\d\d$", r("TimeIn").ToString)
        ' An open entry stores an empty string in TimeOut, not NULL.
        Assert.Equal("", r("TimeOut"))
        ' checkDB is True while an entry is open; the punch-out test shows it False afterwards.
        Assert.True(db.checkDB)
        Assert.True(WriteAfterFailedWrite(Function() f.timeClass.punchIn(f)))
    End Sub

    <Fact>
    Public Sub PunchOutClosesTheOpenEntryAndRefusesWhenNoneIsOpen()
        AddProject("Alpha")
        ' With no open entry, punchOut returns False.
        Assert.False(db.punchOut)
        PunchIn("Alpha", "work")
        Assert.True(db.punchOut)
        Assert.Matches("^\d\d:\d\d:\d\d$", Track().Rows(0)("TimeOut").ToString)
        Assert.False(db.checkDB)
    End Sub

    <Fact>
    Public Sub AddProjectStoresTheNameAndTheMainListShowsIt()
        Dim f As TimeTrack.Form1 = MainForm()
        ' The fresh database has no projects.
        Assert.Empty(f.dropProject.Items)
        AddProject("Gamma")
        ' getProject reloads the list, as Form3 does after a delete, so the new name appears.
        f.getProject()
        Assert.Equal(New Object() {"Gamma"}, f.dropProject.Items.Cast(Of Object).ToArray)
        Dim add As New TimeTrack.Form2
        add.txtProjectname.Text = "Delta"
        Assert.True(WriteAfterFailedWrite(Function() db.addProject(add)))
    End Sub

    <Fact>
    Public Sub DeleteProjectRemovesThePickedNameOnly()
        AddProject("Alpha")
        AddProject("Beta")
        Dim f As New TimeTrack.Form3
        f.Show()
        Assert.Equal(New Object() {"Alpha", "Beta"}, f.dropProject.Items.Cast(Of Object).ToArray)
        ' The combo text becomes "Beta", the only name deleteProject should remove.
        f.dropProject.SelectedItem = "Beta"
        Assert.True(db.deleteProject(f))
        f.Close()
        Dim left As DataTable = db.doSelect("SELECT project_name from tbl_projects").Tables(0)
        Assert.Equal(New Object() {"Alpha"}, left.Rows.Cast(Of DataRow).Select(Function(r) r(0)).ToArray)
    End Sub

    <Fact>
    Public Sub ReportShowsEveryEntry()
        AddProject("Alpha")
        AddProject("Beta")
        PunchIn("Alpha", "one")
        db.punchOut()
        PunchIn("Beta", "two")
        Dim f As New TimeTrack.frmTrackTable
        f.Show()
        ' Show runs the Load handler that binds tbl_track, so the grid rows mirror the table in ID
        ' order.
        Dim rows As DataGridViewRowCollection = f.DataGridView1.Rows
        Assert.Equal(2, rows.Count)
        Assert.Equal("Alpha", rows(0).Cells("project_id").Value)
        Assert.NotEqual("", rows(0).Cells("TimeOut").Value)
        Assert.Equal("Beta", rows(1).Cells("project_id").Value)
        Assert.Equal(Track().Rows(1)("TimeIn"), rows(1).Cells("TimeIn").Value)
        ' The second entry is still open, so its TimeOut stays empty.
        Assert.Equal("", rows(1).Cells("TimeOut").Value)
        f.Close()
    End Sub

    <Fact>
    Public Sub ExitClosesTheMainWindow()
        Dim f As TimeTrack.Form1 = MainForm()
        ' PerformClick runs the menu handler as a real click would; a shown non-modal form that
        ' closes is disposed.
        f.ExitToolStripMenuItem.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub FailedSelectGivesAnEmptyResultRatherThanAnError()
        AddProject("Alpha")
        Assert.Equal(1, db.doSelect("SELECT * from tbl_projects").Tables(0).Rows.Count)
        ' A failed query still yields a DataSet with Tables(0), holding zero rows, so callers can
        ' index it without a check.
        Assert.Equal(0, db.doSelect("SELECT * from no_such_table").Tables(0).Rows.Count)
    End Sub
End Class
