''' <summary>
''' Shows every row and column of tbl_track in DataGridView1 when the form loads.
''' </summary>
Public Class frmTrackTable
    Private trackData As New dbclass
    Private Sub frmTrackTable_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DataGridView1.DataSource = trackData.doSelect("SELECT * from tbl_track").Tables(0)
    End Sub
End Class
