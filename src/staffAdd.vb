Option Strict Off
Option Explicit On
Public Class staffAdd

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    '**************************************************************************
    'PURPOSE	: Allow staff to add new movie into the club. And save the result
    '          back to database by opening database connection and general an 
    '          OleDbDataAdapter object. 
    'SAMPLE	: btnAdd_Click(sender, e)
    '
    '**************************************************************************
    Dim connStr As String = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = MOVIE.MDB"

    ''' <summary>
    ''' Adds one row for a new film to the grid's table; nothing reaches the database until Save is
    ''' pressed.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim f As New AddItem
        Dim dt As DataTable = dgAdd.DataSource
        Dim dr As DataRow = dt.NewRow

        ' Closing the dialog without OK adds nothing.
        If f.ShowDialog() <> DialogResult.OK Then Exit Sub

        ' The new Code is one more than the highest Code among the rows not deleted; a highest Code
        ' of 41 gives 42, and an empty table gives 1.
        Dim lastCode As Object = dt.Compute("MAX(Code)", "")
        dr(0) = If(IsDBNull(lastCode), 0, lastCode) + 1
        dr(1) = f.txtfilmName.Text
        dr(2) = f.txtDirecter.Text
        dr(3) = f.txtCountry.Text
        ' Values are set by column position, so they must follow the column order of the movie
        ' table.
        dr(4) = False
        dr(5) = "0"

        dt.Rows.Add(dr)

        ' Hiding Add allows one new film per save; Load shows the button again.
        btnAdd.Visible = False
        lbAdd.Items.Add("Code : " & dr(0) & " added")
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' The button caption is the mode flag: Save writes the grid, and any other caption reloads
        ' it.
        If btnSave.Text = "Save" Then
            Dim dt As DataTable
            Dim da As OleDb.OleDbDataAdapter
            Dim cb As OleDb.OleDbCommandBuilder
            Dim iCnt As Integer

            da = New OleDb.OleDbDataAdapter("SELECT * FROM movie", connStr)
            ' The command builder makes the insert, update and delete commands that Update needs
            ' from the SELECT.
            cb = New OleDb.OleDbCommandBuilder(da)

            dt = dgAdd.DataSource
            iCnt = da.Update(dt)
            da.Dispose()
            dt.Clear()

            btnSave.Text = "Load"
            If iCnt = 1 Then
                lbAdd.Items.Add(iCnt & " film's detail was changed")
            ElseIf iCnt > 1 Then
                lbAdd.Items.Add(iCnt & " films's detail were changed")
            Else
                lbAdd.Items.Add("No changes made.")
            End If
            btnAdd.Visible = False
        Else
            UpdateDataGrid("SELECT * FROM movie ORDER BY code ASC")
            btnSave.Text = "Save"
            lbAdd.Items.Add("--------------------------------")
            btnAdd.Visible = True
        End If
    End Sub
    
    '**************************************************************************
    'PURPOSE	: This is a procedure for updating data table with given SQL statement
    '          such as ORDER BY code is ascending, filter price or 
    '
    '          Firstly. initialize a data table and OleDbDataAdapter object.
    '          OleDbDataAdapter fill data into data table using Fill method
    '          After filling successfully, OleDbDataAdapter will be disposed.
    '          Then data table will be assign to data source of data grid
    'SAMPLE	: UpdateDataGrid(sqlStr As String)
    '  sqlStr	: SQL statement
    '**************************************************************************
    Public Sub UpdateDataGrid(ByVal sqlStr As String)
        Dim dt As New DataTable
        Dim da As OleDb.OleDbDataAdapter

        da = New OleDb.OleDbDataAdapter(sqlStr, connStr)
        da.Fill(dt)

        da.Dispose()
        dgAdd.DataSource = dt
        If dt.Rows.Count = 0 Then
            MsgBox("No movie")
        End If
    End Sub

    Private Sub staffAdd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UpdateDataGrid("SELECT * FROM movie ORDER BY Code ASC")
    End Sub

End Class
