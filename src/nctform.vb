' Shows construction and glazing records in two grids and copies the ticked, not-yet-present ones
' into the user library tables through the shared helpers on UserLibrary. filldatagridview loads
' and binds each grid and sizes the form to it. Button1 then walks both grids, inserts each
' accepted row, and links every new record to an empty Description row through the record's ID.
' Closing the form, or pressing Button4, deletes the file at UserLibrary.strto if it exists and
' resets Button13, Button14, TextBox10 and TextBox11 on UserLibrary.
Imports System.Data
Imports System.IO


Public Class nctform
    ''' <summary>
    ''' Text of the accepted glazing rows, filled by Button1; the second index is the grid column
    ''' position.
    ''' </summary>
    Dim result2 As String(,)
    ''' <summary>
    ''' Text of the accepted construction rows, filled by Button1; the second index is the grid
    ''' column position.
    ''' </summary>
    Dim result As String(,)

    ''' <summary>
    ''' Runs sqlcomm through myConn with the given case number, then binds the dataset table named
    ''' by tables to the grid, so the query must produce a table under that name.
    ''' </summary>
    Public Sub filldatagridview(ByVal datagridviews As DataGridView, ByVal sqlcomm As String, ByVal tables As String, ByVal thecase As Integer)

        Dim ds As New DataSet
        Dim bs As New BindingSource()
        Call UserLibrary.myConn(sqlcomm, ds, thecase)

        bs.DataSource = ds.Tables(tables)
        datagridviews.DataSource = bs
        datagridviews.Visible = True
        datagridviews.AutoResizeColumns()
        ' Every column is locked first and then only the first column is reopened, so that column
        ' is the only one the user can edit.
        For Each col As DataGridViewColumn In datagridviews.Columns
            col.ReadOnly = True
        Next
        datagridviews.Columns(0).ReadOnly = False
        Me.AutoSize = True
        ' This runs after AutoResizeColumns so that the widths being summed are the final ones.
        Call ExpandDgv(datagridviews)

    End Sub
    Private Sub ExpandDgv(ByVal DataGridView As DataGridView)
        ' this procedure helps in expanding the datagrid according to the no of records
        Dim totColumnWidths As Integer = 0
        Dim totRowHeights As Integer = 0
        For Each col As DataGridViewColumn In DataGridView.Columns
            totColumnWidths = totColumnWidths + col.Width
        Next
        ' The height is the sum of the row heights only; the column header height is not added.
        For Each rows As DataGridViewRow In DataGridView.Rows
            totRowHeights = totRowHeights + rows.Height
        Next

        ' The grid and the form are resized only when row headers are shown. For example, columns
        ' of 120, 80 and 200 plus a 41-pixel header column give a width of 441; with row headers
        ' hidden, nothing is resized.
        If DataGridView.RowHeadersVisible Then
            totColumnWidths = totColumnWidths + DataGridView.RowHeadersWidth
            ' code for setting width and height
            DataGridView.Width = totColumnWidths
            Me.Width = totColumnWidths
            Me.Height = totRowHeights
        End If

    End Sub
    Private Sub nctform_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        ' Closing always removes the file at UserLibrary.strto if it is still there.
        If File.Exists(UserLibrary.strto) Then ' Then, delete it.

            File.Delete(UserLibrary.strto)
        End If
        ' Leaves UserLibrary's two buttons disabled and its two text boxes empty once this form
        ' goes away.
        UserLibrary.Button13.Enabled = False
        UserLibrary.Button14.Enabled = False
        UserLibrary.TextBox10.ResetText()
        UserLibrary.TextBox11.ResetText()


    End Sub

    ''' <summary>
    ''' Does the same cleanup as FormClosing and then disposes the form.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If File.Exists(UserLibrary.strto) Then ' Then, delete it.

            File.Delete(UserLibrary.strto)
        End If
        UserLibrary.Button13.Enabled = False
        UserLibrary.Button14.Enabled = False
        UserLibrary.TextBox10.ResetText()
        UserLibrary.TextBox11.ResetText()
        Me.Dispose()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim added As Boolean = False

        Dim col As New DataGridViewColumn

        Dim ds As New DataSet
        Dim row As New DataGridViewRow
        Dim i = 0
        Dim i2 = 0
        ' A VB array bound is an upper index, so a grid with 5 rows and 8 columns gives a 6 by 9
        ' array. That leaves room for every row even if all of them are ticked.
        result = New String(DataGridView1.Rows.Count, DataGridView1.Columns.Count) {}
        result2 = New String(DataGridView2.Rows.Count, DataGridView2.Columns.Count) {}
        Dim j As Integer
        Dim newID As String
        Dim ticked As Boolean = False

        Dim selectConstructions As String = "Select * FROM AllConstructionsbyCategory_User  "

        Dim selectCategories As String = "Select * FROM Category  "

        Dim selectGlazings As String = "Select * FROM AllGlazingsbyCategory_User  "

        ' Reads the "selection" cell of each row, so the construction grid must have a column with
        ' that name.
        For Each row In DataGridView1.Rows
            Dim boolval As Boolean
            boolval = CBool(row.Cells("selection").Value)

            If boolval = True Then
                ticked = True
                j = 0
                For Each col In DataGridView1.Columns
                    ' Cells are copied in column order, so result(i, 1) is the second column,
                    ' result(i, 2) the third, and so on.
                    result(i, j) = DataGridView1.Item(col.Name, row.Index).Value.ToString
                    j = j + 1
                Next
                ' Only rows that CheckIfsame reports as new are inserted. A ticked row that is
                ' rejected still sets ticked, so the "select constructions" prompt does not appear
                ' for it.
                Dim isNew As Boolean = UserLibrary.CheckIfsame(ds, "AllConstructionsbyCategory_User", result(i, 1), selectConstructions, 1, 2)


                If isNew = True Then

                    Dim addnewcomm As String

                    Try


                        Dim insertConstruction As String = "insert into AllConstructionsbyCategory_User (CONSTRUCTION,U_VALUE,CATEGORY,[TYPE-ENV],CM1,CM2,[METAL-CLADDING]) Values (@CONSTRUCTION,@UVALUE,@CATEGORY,@TYPEENV,@CM1,@CM2,@METALCLADDING)"

                        ' Parameters go onto the shared UserLibrary.cmd in the same order as the
                        ' placeholders in insertConstruction.
                        UserLibrary.cmd.Parameters.AddWithValue("@CONSTRUCTION", result(i, 1))
                        ' CType throws on text that is not a number; the Catch below handles it.
                        UserLibrary.cmd.Parameters.AddWithValue("@UVALUE", CType(result(i, 2), Double))
                        UserLibrary.cmd.Parameters.AddWithValue("@CATEGORY", result(i, 6))

                        ' The string is compared against the numbers 1 to 4. Any other value adds
                        ' no @TYPEENV parameter, so the insert fails and the row is skipped.
                        Select Case result(i, 3)
                            Case 1
                                UserLibrary.cmd.Parameters.AddWithValue("@TYPEENV", 1)
                            Case 2
                                UserLibrary.cmd.Parameters.AddWithValue("@TYPEENV", 2)
                            Case 3
                                UserLibrary.cmd.Parameters.AddWithValue("@TYPEENV", 3)
                            Case 4
                                UserLibrary.cmd.Parameters.AddWithValue("@TYPEENV", 4)
                        End Select

                        UserLibrary.cmd.Parameters.AddWithValue("@CM1", CType(result(i, 4), Double))
                        UserLibrary.cmd.Parameters.AddWithValue("@CM2", CType(result(i, 4), Double))

                        ' The cladding flag is stored as -1 for true and 0 for false.
                        If CType(result(i, 5), Boolean) = True Then
                            UserLibrary.cmd.Parameters.AddWithValue("@METALCLADDING", -1)
                        Else
                            UserLibrary.cmd.Parameters.AddWithValue("@METALCLADDING", 0)
                        End If


                        ' A failed insert skips the category and Description steps and leaves i
                        ' unchanged, so the next accepted row overwrites the same slot in result.
                        If Not UserLibrary.myConn(insertConstruction, ds, 1) Then Continue For
                        ' The category is only checked once the construction itself has been
                        ' inserted.
                        Dim isNewCategory As Boolean = UserLibrary.CheckIfsame(ds, "category", result(i, 6), selectCategories, 9, 1)
                        If isNewCategory = True Then


                            ' Single quotes in the name are doubled so the literal stays intact.
                            ' Val turns the type text into a number, for example "3" gives 3 and
                            ' non-numeric text gives 0.
                            addnewcomm = "insert into Category (CatName,ENVTYPE) Values ('" & Replace(result(i, 6), "'", "''") & "', " & Val(result(i, 3)) & ")"
                            Call UserLibrary.myConn(addnewcomm, ds, 9)
                        End If

                    Catch ex As Exception
                        ' A value that can't be read leaves the row out and drops its parameters.
                        UserLibrary.cmd.Dispose()
                        UserLibrary.ShowError(ex)
                        Continue For
                    End Try
                    ' Reached only after a successful insert, so added means at least one record
                    ' went in.
                    added = True
                    Dim check As String
                    check = "Select MAX(ID) from AllConstructionsbyCategory_User "
                    Call UserLibrary.myConn(check, ds, 1)
                    ' The ID for the Description link is read from row 0, column 9 of the
                    ' construction table in ds after the MAX(ID) query.
                    newID = ds.Tables("AllConstructionsbyCategory_User").Rows(0).Item(9)
                    addnewcomm = "insert into Description (Description,ConsdtructionID)values (@Description,@ConsdtructionID)"
                    UserLibrary.cmd.Parameters.AddWithValue("@Description", "")
                    UserLibrary.cmd.Parameters.AddWithValue("@ConsdtructionID", newID)
                    ' Case 5 is used for the Description table in both loops.
                    Call UserLibrary.myConn(addnewcomm, ds, 5)
                    ' The slot index advances only after a complete insert.
                    i = i + 1
                End If
            End If
        Next

        For Each row In DataGridView2.Rows
            Dim boolval As Boolean
            ' Reads the "selection1" cell of each row, so the glazing grid must have a column with
            ' that name.
            boolval = CBool(row.Cells("selection1").Value)

            If boolval = True Then
                ticked = True
                j = 0
                For Each col In DataGridView2.Columns
                    result2(i2, j) = DataGridView2.Item(col.Name, row.Index).Value.ToString
                    j = j + 1
                Next
                ' Glazing rows are matched by the text in column 6, which is also the value stored
                ' as GLAZING.
                Dim isNew As Boolean = UserLibrary.CheckIfsame(ds, "AllGlazingsbyCategory_User", result2(i2, 6), selectGlazings, 3, 1)
                If isNew = True Then
                    Dim addnewcomm As String
                    Try


                        Dim insertGlazing As String = "INSERT INTO AllGlazingsbyCategory_User(GLAZING,U_VALUE,TOT_SOL_TRANS,LIG_SOL_TRANS,DIR_SOL_TRANS , COATING, COATING_ID) Values (@GLAZING,@UVALUE,@TOTSOLTRANS,@LIGSOLTRANS,@DIRSOLTRANS, @COATING, @COATINGID)"

                        UserLibrary.cmd.Parameters.AddWithValue("@GLAZING", result2(i2, 6))
                        UserLibrary.cmd.Parameters.AddWithValue("@UVALUE", CType(result2(i2, 2), Double))
                        UserLibrary.cmd.Parameters.AddWithValue("@TOTSOLTRANS", CType(result2(i2, 3), Double))
                        UserLibrary.cmd.Parameters.AddWithValue("@LIGSOLTRANS", CType(result2(i2, 4), Double))
                        ' The direct solar transmittance is passed as text, while the other three
                        ' numeric values are converted to Double first.
                        UserLibrary.cmd.Parameters.AddWithValue("@DIRSOLTRANS", result2(i2, 5))

                        ' The Greek or the English label is accepted, but only the English label
                        ' is stored, with IDs 1 to 3. Any other text adds neither coating
                        ' parameter, so the insert fails and the row is skipped.
                        Select Case result2(i2, 7)
                            Case "Καθαρό", "Uncoated, clear", "Uncoated, Clear"
                                UserLibrary.cmd.Parameters.AddWithValue("@COATING", "Uncoated, clear")
                                UserLibrary.cmd.Parameters.AddWithValue("@COATINGID", 1)

                            Case "Σκιασμένο", "σκιασμένο", "Tinted"
                                UserLibrary.cmd.Parameters.AddWithValue("@COATING", "Tinted")
                                UserLibrary.cmd.Parameters.AddWithValue("@COATINGID", 2)

                            Case "Ανακλώμενο", "Reflectance, low-emissivity", "Ανάκλαση", "Reflectance, low emissivity"
                                UserLibrary.cmd.Parameters.AddWithValue("@COATING", "Reflectance, low-emissivity")
                                UserLibrary.cmd.Parameters.AddWithValue("@COATINGID", 3)

                        End Select

                        ' As with constructions, a failed insert skips the Description step and
                        ' keeps i2 unchanged.
                        If Not UserLibrary.myConn(insertGlazing, ds, 3) Then Continue For
                    Catch ex As Exception
                        ' A value that can't be read leaves the row out and drops its parameters.
                        UserLibrary.cmd.Dispose()
                        UserLibrary.ShowError(ex)
                        Continue For
                    End Try
                    added = True

                    Dim check As String

                    check = "Select MAX(ID) from AllGlazingsbyCategory_User "
                    Call UserLibrary.myConn(check, ds, 3)
                    ' The new glazing ID is read from row 0, column 10 of the glazing table in ds.
                    newID = ds.Tables("AllGlazingsbyCategory_User").Rows(0).Item(10)

                    addnewcomm = "insert into Description (Description,GlassID)values (@Description,@GlassID)"
                    UserLibrary.cmd.Parameters.AddWithValue("@Description", "")
                    UserLibrary.cmd.Parameters.AddWithValue("@GlassID", newID)
                    Call UserLibrary.myConn(addnewcomm, ds, 5)
                    ' The slot index advances only after a complete insert.
                    i2 = i2 + 1
                End If
            End If
        Next

        ' ticked stays False only when no row in either grid is ticked.
        If Not ticked Then
            ' Flag 1 selects the Greek text and Flag 2 the English text; any other Flag value
            ' shows no message.
            If UserLibrary.Flag = 1 Then
                MessageBox.Show("Παρακαλώ επιλέξτε κατασκευές για εισαγωγή", "Προσθήκη κατασκευής", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ElseIf UserLibrary.Flag = 2 Then
                MessageBox.Show("Please select constructions to import", "Add Construction", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Else
            ' added is set only when at least one ticked item was inserted. When every ticked item
            ' is rejected by the check or fails, no message is shown.
            If added Then
                ' The same Flag choice picks the language of the success message.
                If UserLibrary.Flag = 1 Then
                    MessageBox.Show("Οι επιλεγμένες κατασκευές  έχουν προστεθεί στη βιβλιοθήκη κατασκευών", "Προσθήκη κατασκευής", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ElseIf UserLibrary.Flag = 2 Then
                    MessageBox.Show("The selected constructions  have been added to the constructions library", "Add Construction", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                ticked = False
                added = False
            End If
        End If

    End Sub

    Private Sub nctform_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
