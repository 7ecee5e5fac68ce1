<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Each test opens a real screen on a fresh copy of the built MOVIE.MDB in a folder of its own,
' clicks its buttons, then reads the database file back.
Public Class ScreenTests
    Implements IDisposable

    ''' <summary>
    ''' Field initializers run before the constructor body, so this captures the directory as it was
    ''' before the constructor moves into the temporary folder, and Dispose puts it back.
    ''' </summary>
    Private ReadOnly home As String = Directory.GetCurrentDirectory()

    Public Sub New()
        ' A random name under the temp path gives each test its own folder, so one test's deletes
        ' and additions never reach the MOVIE.MDB another test opens.
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "MOVIE.MDB"), Path.Combine(folder, "MOVIE.MDB"))
        ' The current directory is process-wide, which is why the assembly attribute turns off
        ' parallel tests; Query's relative Data Source now resolves to this copy.
        Directory.SetCurrentDirectory(folder)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.SetCurrentDirectory(home)
    End Sub

    ''' <summary>
    ''' Each call opens its own adapter on the current folder's MOVIE.MDB; a DELETE statement runs
    ''' through Fill too and yields an empty table, while a SELECT's scalar is read as Rows(0)(0).
    ''' </summary>
    Private Shared Function Query(ByVal sql As String) As DataTable
        Dim dt As New DataTable
        Using da As New SqliteDataAdapter(sql, "Data Source=MOVIE.MDB")
            da.Fill(dt)
        End Using
        Return dt
    End Function

    ' Fills in and closes the dialog (or, with Form, the message box) that opens next.
    Private Shared Sub Answer(Of T As Form)(ByVal fill As Action(Of T))
        ' Answer must be called before the click that opens the dialog, since the modal call
        ' blocks; the timer ticks on the UI thread inside the dialog's message loop and checks
        ' every 100 ms.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   ' The Modal filter matters when T is Form: it skips the already
                                   ' shown, non-modal screen and picks only the dialog or message
                                   ' box.
                                   Dim dialog As T = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Modal)
                                   If dialog IsNot Nothing Then
                                       ' Stopping before fill makes the handler act once, so a
                                       ' further modal form that fill leads to needs its own
                                       ' Answer call.
                                       timer.Stop()
                                       fill(dialog)
                                   End If
                               End Sub
        timer.Start()
    End Sub

    <Fact>
    Public Sub AddMovieSavesTheFilmUnderTheNextCode()
        ' A deleted film leaves a gap, so the new Code is not the row count.
        Query("DELETE FROM movie WHERE Code = 2")
        ' With codes 1, 2 and 3 and code 2 deleted, MAX gives 3 and the expected new Code is 4,
        ' while the row count would give 3.
        Dim code As Long = Query("SELECT MAX(Code) FROM movie").Rows(0)(0) + 1
        Using screen As New staffAdd
            screen.Show()
            Answer(Of AddItem)(Sub(d)
                                   d.txtfilmName.Text = "Ran"
                                   d.txtDirecter.Text = "Akira Kurosawa"
                                   d.txtCountry.Text = "Japan"
                                   d.btnOK.PerformClick()
                               End Sub)
            screen.btnAdd.PerformClick()
            screen.btnSave.PerformClick()

            Assert.Equal({"Code : " & code & " added", "1 film's detail was changed"}, screen.lbAdd.Items.Cast(Of String)())
            Dim film As DataRow = Query("SELECT * FROM movie WHERE Code = " & code).Rows(0)
            Assert.Equal({"Ran", "Akira Kurosawa", "Japan"}, {film("FilmName"), film("Director"), film("Country")})

            ' The second Save is expected to leave the new film as the last row of the grid's
            ' table, so the grid reflects what was saved.
            screen.btnSave.PerformClick()
            Dim grid As DataTable = screen.dgAdd.DataSource
            Assert.Equal("Ran", grid.Rows(grid.Rows.Count - 1)("FilmName"))
        End Using
    End Sub

    <Fact>
    Public Sub AddMovieToAnEmptyTableSavesCodeOne()
        Query("DELETE FROM movie")
        Using screen As New staffAdd
            ' Registered before Show because the screen is expected to raise a modal box while
            ' loading an empty table, which would block Show; as T is Form, whichever modal form
            ' opens first is closed.
            Answer(Of Form)(Sub(box) box.Close())
            screen.Show()
            Answer(Of AddItem)(Sub(d)
                                   d.txtfilmName.Text = "Ran"
                                   d.btnOK.PerformClick()
                               End Sub)
            screen.btnAdd.PerformClick()
            screen.btnSave.PerformClick()

            ' With no rows at all, the first saved film is expected under Code 1.
            Assert.Equal("Ran", Query("SELECT FilmName FROM movie WHERE Code = 1").Rows(0)(0))
        End Using
    End Sub

    <Fact>
    Public Sub AddMovieAfterTheLastRowIsDeletedInTheGrid()
        Using screen As New staffAdd
            screen.Show()
            Dim grid As DataTable = screen.dgAdd.DataSource
            ' The row is only marked deleted in the grid's table, so the following Save is
            ' expected to count both the deletion and the addition, and the new film still gets
            ' Code 4.
            grid.Rows(grid.Rows.Count - 1).Delete()
            Answer(Of AddItem)(Sub(d)
                                   d.txtfilmName.Text = "Ran"
                                   d.btnOK.PerformClick()
                               End Sub)
            screen.btnAdd.PerformClick()
            screen.btnSave.PerformClick()

            Assert.Equal({"Code : 4 added", "2 films's detail were changed"}, screen.lbAdd.Items.Cast(Of String)())
            Assert.Equal("Ran", Query("SELECT FilmName FROM movie WHERE Code = 4").Rows(0)(0))
        End Using
    End Sub

    <Fact>
    Public Sub AddMovieDialogClosedWithoutOKAddsNothing()
        Using screen As New staffAdd
            screen.Show()
            ' Closing without OK leaves DialogResult at Cancel, so the screen should add no row.
            Answer(Of AddItem)(Sub(d) d.Close())
            screen.btnAdd.PerformClick()
            screen.btnSave.PerformClick()

            Assert.Equal({"No changes made."}, screen.lbAdd.Items.Cast(Of String)())
        End Using
    End Sub

    <Fact>
    Public Sub DeleteMovieRemovesOnlyTheTypedCode()
        Dim count As Integer = Query("SELECT * FROM movie").Rows.Count
        Using screen As New staffDel
            screen.Show()
            screen.txtDel.Text = "2"
            screen.btnDel.PerformClick()
            screen.btnSave.PerformClick()

            Assert.Equal({"Code 2 film was deleted", "1 film's detail was changed"}, screen.lbDel.Items.Cast(Of String)())
            Assert.Equal(0, Query("SELECT * FROM movie WHERE Code = 2").Rows.Count)
            Assert.Equal(count - 1, Query("SELECT * FROM movie").Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub DeleteMovieWithAnUnknownCodeChangesNothing()
        Dim count As Integer = Query("SELECT * FROM movie").Rows.Count
        Using screen As New staffDel
            screen.Show()
            ' No film has Code 99, so the delete finds nothing and Save reports no change.
            screen.txtDel.Text = "99"
            screen.btnDel.PerformClick()
            screen.btnSave.PerformClick()

            Assert.Equal({"No changes made."}, screen.lbDel.Items.Cast(Of String)())
            Assert.Equal(count, Query("SELECT * FROM movie").Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub EditMemberSavesTheChangedCell()
        Using screen As New staffCus
            screen.Show()
            Dim members As DataTable = screen.dgCustomer.DataSource
            ' Changing a cell marks the row Modified; the assertion below expects the second grid
            ' row to be MemberID 1.
            members.Rows(1)("Name") = "Peter Chan"
            screen.btnSave.PerformClick()

            Assert.Equal("1 member's detail was changed", screen.txtResult.Text)
            Assert.Equal("Peter Chan", Query("SELECT Name FROM Member WHERE MemberID = 1").Rows(0)(0))
        End Using
    End Sub

    <Fact>
    Public Sub AddMemberWithNoPhoneStoresZero()
        ' A deleted member leaves a gap, so the new MemberID is not the row count.
        Query("DELETE FROM Member WHERE MemberID = 1")
        Dim id As Long = Query("SELECT MAX(MemberID) FROM Member").Rows(0)(0) + 1
        Using screen As New staffCus
            screen.Show()
            Answer(Of AddMember)(Sub(d)
                                     d.txtName.Text = "Tom Ho"
                                     d.btnOK.PerformClick()
                                 End Sub)
            screen.btnaddRow.PerformClick()
            screen.btnSave.PerformClick()

            Assert.Equal("1 member's detail was changed", screen.txtResult.Text)
            Dim member As DataRow = Query("SELECT * FROM Member WHERE MemberID = " & id).Rows(0)
            Assert.Equal("Tom Ho", member("Name"))
            ' An empty phone box is expected to be stored as the number 0, compared here as a
            ' Double.
            Assert.Equal(0.0, member("Phone"))
            ' The grid is empty until Load, so adding waits for it.
            Assert.False(screen.btnaddRow.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub AddMemberClosedWithoutOKOrWithALetteredPhoneAddsNothing()
        Using screen As New staffCus
            screen.Show()
            Answer(Of AddMember)(Sub(d) d.Close())
            screen.btnaddRow.PerformClick()
            Answer(Of AddMember)(Sub(d)
                                     d.txtName.Text = "Tom Ho"
                                     d.txtPhone.Text = "9123-4567"
                                     ' Registered inside fill, before OK is clicked, so it catches
                                     ' the message box the lettered phone raises; after both
                                     ' dialogs close, nothing should have been added.
                                     Answer(Of Form)(Sub(box) box.Close())
                                     d.btnOK.PerformClick()
                                 End Sub)
            screen.btnaddRow.PerformClick()
            screen.btnSave.PerformClick()

            Assert.Equal("No changes made.", screen.txtResult.Text)
        End Using
    End Sub

End Class
