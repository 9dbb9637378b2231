' Records time entries and projects in an Access database file stored beside the executable, using
' one shared OleDb connection. A row in tbl_track with an empty TimeOut marks an open entry.
' punchIn creates such a row, checkDB reports whether one exists, and punchOut stamps the first
' one found with the current time. Write methods open the connection just before executing and
' close it in Finally, while adapter fills open and close it themselves. doSelect reuses a single
' DataSet across calls.
Imports System.Data.OleDb

Public Class dbclass

    Dim myConn As OleDbConnection = New OleDbConnection("PROVIDER=Microsoft.Jet.OLEDB.4.0; Data Source =" & Application.StartupPath & "\db1.mdb")
    Dim myDataRow As DataRow
    ''' <summary>
    ''' Created on the first doSelect call and reused by every later call.
    ''' </summary>
    Dim myDataSet As DataSet


    Public Function checkDB() As Boolean
        Dim myDataTable As New DataTable
        Try
            Dim myAdapter As New OleDb.OleDbDataAdapter
            ' An entry counts as open when its TimeOut is the empty string rather than Null, which
            ' is the value punchIn writes.
            Dim myCommand As New OleDb.OleDbCommand("Select * from tbl_track where TimeOut = ''", myConn)
            myAdapter.SelectCommand = myCommand
            myAdapter.Fill(myDataTable)
            If myDataTable.Rows.Count = 0 Then
                ' No open entry was found. If an exception occurs, the function ends without a
                ' Return, so it also yields False.
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Function

    Public Function punchIn(ByVal f As Form1) As Boolean
        Try
            ' The placeholders are positional, so parameters must be added in the order project,
            ' date, description. TimeIn comes from the database's TIME() function.
            Dim myString As String = "INSERT into tbl_track (project_id, TimeIn, TimeOut, projdate, jobdesc) Values (?, TIME(), '', ?, ?)"

            Dim myCommand As New OleDb.OleDbCommand(myString, myConn)
            myCommand.Parameters.AddWithValue("?", f.dropProject.SelectedItem.ToString)
            myCommand.Parameters.AddWithValue("?", f.DateTimePicker1.Text)
            myCommand.Parameters.AddWithValue("?", f.txtDesc.Text)
            myConn.Open()
            myCommand.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        Finally
            myConn.Close()
        End Try
    End Function

    Public Function addProject(ByVal f As Form2) As Boolean
        Try
            Dim myString As String = "INSERT into tbl_projects (project_name) Values (?)"
            Dim myCommand As New OleDb.OleDbCommand(myString, myConn)
            myCommand.Parameters.AddWithValue("?", f.txtProjectname.Text)
            myConn.Open()
            myCommand.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        Finally
            myConn.Close()
        End Try
    End Function

    Public Function punchOut() As Boolean
        Dim myDataTable As New DataTable

        Try
            Dim myAdapter As New OleDb.OleDbDataAdapter
            Dim myCommand As New OleDb.OleDbCommand("Select * from tbl_track where TimeOut = ''", myConn)
            myAdapter.SelectCommand = myCommand
            myAdapter.Fill(myDataTable)
            If myDataTable.Rows.Count = 0 Then
                Return False
            Else
                ' Only the first open row is closed. If several exist, each later call closes one
                ' more.
                Me.myDataRow = myDataTable.Rows(0)
                Dim myUpdateCommand As New OleDb.OleDbCommand("Update tbl_track set TimeOut = Time() Where ID = " & myDataRow("ID"), myConn)
                myConn.Open()
                myUpdateCommand.ExecuteNonQuery()
                Return True
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            myConn.Close()
        End Try
    End Function

    Public Function doSelect(ByVal strSQL As String) As DataSet
        Dim adapter As New OleDbDataAdapter
        If myDataSet Is Nothing Then
            myDataSet = New DataSet
        Else
            ' Clearing empties the same DataSet that earlier calls returned, so a caller still
            ' holding a previous result sees it emptied.
            myDataSet.Clear()
        End If
        Dim command As New OleDbCommand(strSQL, myConn)
        adapter.SelectCommand = command
        Try
            ' Errors are swallowed here, so a failing query returns the cleared or new, empty
            ' DataSet.
            adapter.Fill(myDataSet)
        Catch ex As Exception
        End Try
        Return myDataSet
    End Function

    Public Function deleteProject(ByVal f As Form3) As Boolean
        Try
            Dim myString As String = "DELETE from tbl_projects WHERE project_name = ?"
            Dim myCommand As New OleDb.OleDbCommand(myString, myConn)
            ' This uses the combo box's Text, so any typed name is matched against project_name. A
            ' name with no match deletes nothing but still returns True.
            myCommand.Parameters.AddWithValue("?", f.dropProject.Text)
            myConn.Open()
            myCommand.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            MsgBox(ex.Message)
            Return False
        Finally
            myConn.Close()
        End Try
    End Function

End Class
