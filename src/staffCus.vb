Option Strict Off
Option Explicit On

Public Class staffCus

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    '**************************************************************************
    'PURPOSE	: Staff can update member's information by clicking on the cell 
    '          and change the information directly
    '          After changing, click save button to save the record into database
    '          AddMember form will be shown when user click Add new customer buttons
    '          The result will be showed on the result textbox
    'SAMPLE	: staffCus_Load(sender, e)
    '**************************************************************************
    Dim connStr As String = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = MOVIE.MDB"

    ''' <summary>
    ''' The caption is the mode flag: Save writes changes and switches to Load, and Load reloads and
    ''' switches back. Any other caption does nothing.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        'Do the update
        If btnSave.Text = "Save" Then
            Dim dt As DataTable
            Dim da As OleDb.OleDbDataAdapter
            Dim cb As OleDb.OleDbCommandBuilder
            Dim iCnt As Integer

            da = New OleDb.OleDbDataAdapter("SELECT * FROM Member ORDER BY MemberID ASC", connStr)
            ' Builds the insert, update and delete commands from the SELECT; without it Update
            ' cannot write changed rows.
            cb = New OleDb.OleDbCommandBuilder(da)

            dt = dgCustomer.DataSource
            ' Writes every added, changed or deleted row; the returned count picks the message
            ' below.
            iCnt = da.Update(dt)
            da.Dispose()
            If iCnt = 1 Then
                txtResult.Text = iCnt & " member's detail was changed"
                btnSave.Text = "Load"
            ElseIf iCnt > 1 Then
                txtResult.Text = iCnt & " members's detail were changed"
                btnSave.Text = "Load"
            Else
                txtResult.Text = "No changes made."
            End If
            ' Clearing empties the grid until Load is pressed, and the add button waits for Load too:
            ' a member added to the cleared grid would be dropped by Load.
            dt.Clear()
            btnSave.Text = "Load"
            btnaddRow.Visible = False

            'Loading
        ElseIf btnSave.Text = "Load" Then
            UpdateDataGrid("SELECT * FROM Member ORDER BY MemberID ASC")
            btnSave.Text = "Save"
            btnaddRow.Visible = True
            txtResult.Clear()
        End If
    End Sub

    Private Sub staffCus_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UpdateDataGrid("SELECT * FROM Member ORDER BY MemberID ASC")
    End Sub

    '**************************************************************************
    'PURPOSE	: This is a procedure for updating data table with given SQL statement
    '          such as ORDER BY Member ID is ascending, 
    '
    '           Firstly. initialize a data table and OleDbDataAdapter object.
    '           OleDbDataAdapter fill data into data table using Fill method
    '           After filling successfully, OleDbDataAdapter will be disposed.
    '           Then data table will be assign to data source of data grid
    '           
    '           If data table is empty. A message box with "No movie" message will be shown
    'SAMPLE	: UpdateDataGrid(sqlStr As String)
    ' sqlStr	: SQL statement
    '**************************************************************************
    Public Sub UpdateDataGrid(ByVal sqlStr As String)
        Dim dt As New DataTable
        Dim da As OleDb.OleDbDataAdapter


        da = New OleDb.OleDbDataAdapter(sqlStr, connStr)
        da.Fill(dt)

        da.Dispose()
        ' An empty result is shown too, so that the first member can be added to it.
        dgCustomer.DataSource = dt
        If dt.Rows.Count = 0 Then
            MsgBox("No movie")
        End If
    End Sub

    '**************************************************************************
    'PURPOSE	: A button that allow staff to add new member. After clicks, AddMember form will be shown
    '          Member id will be auto increase by rows. Staff cannot add new member at the same time.
    '          If the staff wants to add a new member, the previous must be saved.
    'SAMPLE	: btnaddRow_Click(sender, e)
    '**************************************************************************
    Private Sub btnaddRow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnaddRow.Click
        Dim f As New AddMember
        Dim dt As DataTable = dgCustomer.DataSource
        Dim dr As DataRow = dt.NewRow

        ' Closing the dialog without OK adds nothing.
        If f.ShowDialog() <> DialogResult.OK Then Exit Sub

        ' The new MemberID is one more than the highest MemberID among the rows not deleted, so it
        ' stays unique after a member is deleted; with no members it is 0.
        Dim lastID As Object = dt.Compute("MAX(MemberID)", "")
        dr(0) = If(IsDBNull(lastID), 0, lastID + 1)
        dr(1) = f.txtName.Text
        ' An empty phone is stored as 0; text that is not a number is refused and adds nothing.
        If IsNumeric(f.txtPhone.Text) Then
            dr(2) = CDbl(f.txtPhone.Text)
        ElseIf f.txtPhone.Text <> "" Then
            MsgBox("Please Enter the phone no.")
            Exit Sub
        Else
            dr(2) = 0
        End If
        dr(3) = False
        dr(4) = 0

        dt.Rows.Add(dr)

        ' Hidden until Save, so only one member is added per save.
        btnaddRow.Visible = False
    End Sub

End Class
