' Shows the movie table from a Jet database in a grid, lets staff mark rows for deletion by
' numeric code, and writes those deletions back. The grid's DataTable is the shared state:
' UpdateDataGrid fills it, btnDel_Click marks its rows, and btnSave_Click sends pending changes
' through an adapter and then empties it. btnSave alternates between Save and Load, so after a
' save the table must be reloaded before more deletions.
Option Explicit On 

Imports System.Data
Imports System.Data.OleDb

Public Class staffDel
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Dim connStr As String = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = MOVIE.MDB"


    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        Dim code As Integer
        Dim dt As DataTable = dgDel.DataSource

        If IsNumeric(txtDel.Text) Then
            code = CInt(txtDel.Text)
            Dim i As Integer
            For i = 0 To dt.Rows.Count - 1
                If dt.Rows.Item(i)("code") = code Then
                    ' Delete only marks the row, and every row whose code matches is marked; the
                    ' database changes only when Save calls Update.
                    dt.Rows.Item(i).Delete()
                    lbDel.Items.Add("Code " & code & " film was deleted")
                    GroupBox1.Visible = False
                End If
            Next
        Else
            MsgBox("Please Enter the no.")
        End If

    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If btnSave.Text = "Save" Then
            Dim dt As DataTable
            Dim da As New OleDbDataAdapter("SELECT * FROM movie", connStr)
            ' The builder derives the delete and update commands from the SELECT, and Update needs
            ' those commands.
            Dim ocb As New OleDbCommandBuilder(da)
            Dim rtn As Integer

            dt = dgDel.DataSource
            ' Update returns the number of rows it changed, so deleting codes 3 and 7 gives 2 and
            ' the plural message.
            rtn = da.Update(dt)
            da.Dispose()
            ' Clearing leaves the grid empty until the Load branch refills it.
            dt.Clear()
            Me.btnSave.Text = "Load"
            If rtn = 1 Then
                lbDel.Items.Add(rtn & " film's detail was changed")
            ElseIf rtn > 1 Then
                lbDel.Items.Add(rtn & " films's detail were changed")
            Else
                lbDel.Items.Add("No changes made.")
            End If
            GroupBox1.Visible = True
            txtDel.Clear()
        Else
            Call UpdateDataGrid("SELECT * FROM movie ORDER BY code ASC")
            Me.btnSave.Text = "Save"
            lbDel.Items.Add("--------------------------------")
        End If
    End Sub

    Sub UpdateDataGrid(ByVal sqlStr As String)
        Dim dt As New DataTable
        Dim da As New OleDbDataAdapter(sqlStr, connStr)
        With da
            .Fill(dt)
            .Dispose()
            ' An empty result is shown too, so that Del and Save have a table to work on.
            Me.dgDel.DataSource = dt
            If dt.Rows.Count = 0 Then
                MsgBox("No movie")
            End If
        End With
    End Sub

    Private Sub staffDel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call UpdateDataGrid("SELECT * FROM movie ORDER BY Code ASC")
    End Sub

End Class
