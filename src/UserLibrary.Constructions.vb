' Manages the user's own construction library in the form. It inserts, loads and deletes rows of
' AllConstructionsbyCategory_User, each with a linked Description row, and it reloads the
' dropdowns from the database each time the mouse hovers over them. It also swaps in Greek or
' English help files. Several pieces of state are shared across the handlers.
' ComboBox1_SelectedIndexChanged sets createflag after loading a construction, and Button2_Click
' reads and clears it. Flag picks the message language: 1 is Greek and 2 is English. Parameters
' are added to cmd before each myConn call, which passes 1 for the construction table and 5 for
' the Description table.
Imports System.IO
Partial Public Class UserLibrary
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These labels supply the field names shown in validateFields' "mandatory" messages, so the
    ''' messages follow each label's current text.
    ''' </summary>
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label

    'Δημιουργια νεας ή επεξεργασία κατασκευής
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Dim existing As String
        Dim SQLString As String
        Dim SQLString2 As String
        Dim existingConstructionID As String
        Dim tableName As String
        Dim i As Integer
        Dim m As DataSet = New DataSet
        'ελεγχουμε αν ειναι νεα η επεξεργασια κατασκευής
        existing = "Select * FROM AllConstructionsbyCategory_User  "

        tableName = "AllConstructionsbyCategory_User"
        i = 1

        ' createflag is set when an existing construction has been loaded. In that case the click
        ' saves nothing, clears the flag and only empties the form below, so a loaded construction
        ' is not inserted a second time.
        If createflag = True Then
            createflag = False
        Else
            'ελεγχει το οτι ολα τα απαραιτητα πεδια εχουν εισαχθει
            If validateFields(i) <> True Then Exit Sub
            'ελεγχει αν υπαρκει ηδη καποια ιδια κατασκευη
            If CheckIfsame(m, tableName, TextBox1.Text, existing, i, 2) <> True Then Exit Sub

            ' The placeholders are filled from parameters added to cmd below, so every one of them
            ' must be added before myConn runs the statement.
            SQLString = "insert into AllConstructionsbyCategory_User (CONSTRUCTION,U_VALUE,CATEGORY,[TYPE-ENV]," & _
            "CM1,CM2,[METAL-CLADDING]) Values (@CONSTRUCTION,@UVALUE,@CATEGORY,@TYPEENV,@CM1,@CM2,@METALCLADDING)"

            'CONSTRUCTION,U_VALUE,CATEGORY,[TYPE-ENV],CM1,CM2,[METAL-CLADDING]
            cmd.Parameters.AddWithValue("@CONSTRUCTION", TextBox1.Text)
            ' CDbl reads the number in the current culture. validateFields has already refused
            ' text that is not a number.
            cmd.Parameters.AddWithValue("@UVALUE", CDbl(TextBox4.Text))
            cmd.Parameters.AddWithValue("@CATEGORY", ComboBox3.Text)
            'εξασφαλίζει ισότητα είτε η κατασκευή είναι Ελληνική είτε Αγγλική
            Select Case ComboBox2.Text
                ' Greek and English names map to the same code, so a construction saved in either
                ' language reads back the same. For example, "Roof" and "Οροφή" both store 2.
                Case "Τοίχος", "Wall"
                    cmd.Parameters.AddWithValue("@TYPEENV", 1)
                Case "Οροφή", "Roof"
                    cmd.Parameters.AddWithValue("@TYPEENV", 2)
                Case "Δάπεδο", "Floor"
                    cmd.Parameters.AddWithValue("@TYPEENV", 3)
                Case "Πόρτα", "Door"
                    cmd.Parameters.AddWithValue("@TYPEENV", 4)
                Case Else
                    ' Other text is stored as 0, as the update does.
                    cmd.Parameters.AddWithValue("@TYPEENV", 0)
            End Select
            ' CM1 and CM2 both receive the value in TextBox2. Loading reads column 6 back into
            ' that box.
            cmd.Parameters.AddWithValue("@CM1", CDbl(TextBox2.Text))
            cmd.Parameters.AddWithValue("@CM2", CDbl(TextBox2.Text))

            ' -1 is the value a true Yes/No field holds. Loading compares column 8 with True to
            ' set the box again.
            If CheckBox1.Checked = True Then
                cmd.Parameters.AddWithValue("@METALCLADDING", -1)
            Else
                cmd.Parameters.AddWithValue("@METALCLADDING", 0)
            End If
            'Τρέχει το query για αποθήκευση νέας κατασκευής στην βάση δεδομένων
            myConn(SQLString, m, 1)
            'Εντοπίζει το id της νεας κατασκευής  για αναφορά στην ΑΛΛΗ ΒΑΣΗ
            existingConstructionID = "Select MAX(ID) from AllConstructionsbyCategory_User "
            ' The new row is taken to be the one with the highest ID. That ID is read from row 0,
            ' column 9 of the table myConn fills, and it links the Description row to the
            ' construction.
            myConn(existingConstructionID, m, 1)
            existingConstructionID = m.Tables("AllConstructionsbyCategory_User").Rows(0).Item(9)
            ' The column name ConsdtructionID is spelled as the database column is, here and in
            ' the delete and load queries.
            SQLString2 = "insert into Description (Description,ConsdtructionID)values (@Description,@ConsdtructionID)"
            cmd.Parameters.AddWithValue("@Description", TextBox3.Text)
            cmd.Parameters.AddWithValue("@ConsdtructionID", existingConstructionID)
            myConn(SQLString2, m, 5)


            ' Flag 1 shows Greek and Flag 2 shows English; any other value shows no confirmation.
            If Flag = 1 Then
                MessageBox.Show("Έχετε προσθέσει νέα κατασκευή", "Προσθήκη κατασκευής", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ElseIf Flag = 2 Then
                MessageBox.Show("You have added a new construction", "Add Construction", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
        ' This clearing runs on both paths: after a save, and after the createflag shortcut.
        ComboBox1.ResetText()
        ComboBox2.ResetText()
        ComboBox3.ResetText()
        TextBox1.ResetText()
        TextBox2.ResetText()
        TextBox3.ResetText()
        TextBox4.ResetText()
        CheckBox1.Checked = False

    End Sub
    'FUNCTION TO CHECK THAT THE REQUIRED FIELDS OF EACH TAB ARE FILLED IN
    Public Function validateFields(ByVal tabno As Integer) As Boolean
        ' Each failed check shows one message and leaves through Exit Function, which returns the
        ' default False. Only reaching the end returns True. A tab number outside 1–4 matches no
        ' case and returns True at once.
        Select Case tabno
            Case 1
                If TextBox1.Text = "" Then

                    If Flag = 1 Then
                        MsgBox("Παρακαλώ Δώστε όνομα στην κατασκευή")
                    ElseIf Flag = 2 Then
                        MsgBox("Please name the construction")
                    End If
                    Exit Function
                End If
                ' ελενχει οτι επιλέχθηκε είδος περιβλήματος
                If ComboBox2.Text = "" Or ComboBox2.Text = "- Select -" Then

                    If Flag = 1 Then
                        MsgBox("Παρακαλώ Επιλέξτε τον τύπο κατασκευής")
                    ElseIf Flag = 2 Then
                        MsgBox("Please select the type of construction")
                    End If
                    Exit Function
                End If

                ' IsNumeric also rejects empty text, so a blank U-value gets the "mandatory"
                ' message. The insert reads this box with CDbl only after this check passes.
                If Not IsNumeric(TextBox4.Text) Then

                    If Flag = 1 Then
                        MsgBox("Το πεδίο  " & Label5.Text & " είναι υποχρεωτικό")
                    ElseIf Flag = 2 Then
                        MsgBox("The field  " & Label5.Text & " is mandatory")
                    End If
                    Exit Function
                End If

                If Not IsNumeric(TextBox2.Text) Then

                    If Flag = 1 Then
                        MsgBox("Tο πεδίο  " & Label6.Text & " είναι υποχρεωτικό")
                    ElseIf Flag = 2 Then
                        MsgBox("The field  " & Label6.Text & " is mandatory")
                    End If
                    Exit Function
                End If

                If ComboBox3.Text = "" Or ComboBox3.Text = "- Select -" Then

                    If Flag = 1 Then
                        MsgBox("Παρακαλώ Επιλέξτε Κατηγορία κατασκευής")
                    ElseIf Flag = 2 Then
                        MsgBox("Please select the construction's Category")
                    End If
                    Exit Function
                End If


            ' The curtain wall tab needs a name, a glazing choice and a coating choice, followed
            ' by three numeric fields.
            Case 3
                If TextBox8.Text = "" Then

                    If Flag = 1 Then
                        MsgBox("Παρακαλώ Δώστε όνομα στην κατασκευή")
                    ElseIf Flag = 2 Then
                        MsgBox("Please name the construction")
                    End If
                    Exit Function
                End If

                If ComboBox7.Text = "" Or ComboBox7.Text = "- Select -" Then

                    If Flag = 1 Then
                        MsgBox("Παρακαλώ επιλέξτε Τζάμι")
                    ElseIf Flag = 2 Then
                        MsgBox("Please select window")
                    End If
                    Exit Function
                End If

                If ComboBox6.Text = "" Or ComboBox6.Text = "- Select -" Then

                    If Flag = 1 Then
                        MsgBox("Παρακαλώ επιλέξτε Είδος επικάλυψης")
                    ElseIf Flag = 2 Then
                        MsgBox("Please select coating type")
                    End If
                    Exit Function
                End If

                If Not IsNumeric(TextBox5.Text) Then

                    If Flag = 1 Then
                        MsgBox("Tο πεδίο  " & Label17.Text & " είναι υποχρεωτικό")
                    ElseIf Flag = 2 Then
                        MsgBox("The field  " & Label17.Text & " is mandatory")
                    End If
                    Exit Function
                End If

                If Not IsNumeric(TextBox7.Text) Then

                    If Flag = 1 Then
                        MsgBox("Tο πεδίο  " & Label20.Text & " είναι υποχρεωτικό")
                    ElseIf Flag = 2 Then
                        MsgBox("The field  " & Label20.Text & " is mandatory")
                    End If
                    Exit Function
                End If

                If Not IsNumeric(TextBox9.Text) Then

                    If Flag = 1 Then
                        MsgBox("Tο πεδίο  " & Label19.Text & " είναι υποχρεωτικό")
                    ElseIf Flag = 2 Then
                        MsgBox("The field  " & Label19.Text & " is mandatory")
                    End If
                    Exit Function
                End If


            ' The windows tab needs only a name, a frame type and one numeric field.
            Case 2
                If TextBox14.Text = "" Then

                    If Flag = 1 Then
                        MsgBox("Παρακαλώ Δώστε όνομα στην κατασκευή")
                    ElseIf Flag = 2 Then
                        MsgBox("Please name the construction")
                    End If
                    Exit Function
                End If

                If ComboBox13.Text = "" Or ComboBox13.Text = "- Select -" Then

                    If Flag = 1 Then
                        MsgBox("Παρακαλώ επιλέξτε τύπο πλαισίου")
                    ElseIf Flag = 2 Then
                        MsgBox("Please select frame type")
                    End If
                    Exit Function
                End If

                If Not IsNumeric(TextBox12.Text) Then

                    If Flag = 1 Then
                        MsgBox("Tο πεδίο  " & Label29.Text & " είναι υποχρεωτικό")
                    ElseIf Flag = 2 Then
                        MsgBox("The field  " & Label29.Text & " is mandatory")
                    End If
                    Exit Function
                End If
            ' The category tab checks only the name and the envelope type; it has no numeric
            ' fields.
            Case 4

                If TextBox19.Text = "" Then

                    If Flag = 1 Then
                        MsgBox("Παρακαλώ Δώστε όνομα στην Κατηγορία")
                    ElseIf Flag = 2 Then
                        MsgBox("Please name the Category")
                    End If
                    Exit Function
                End If
                ' ελενχει οτι επιλέχθηκε είδος περιβλήματος
                If ComboBox8.Text = "" Or ComboBox8.Text = "- Select -" Then

                    If Flag = 1 Then
                        MsgBox("Παρακαλώ Επιλέξτε τον τύπο κατασκευής")
                    ElseIf Flag = 2 Then
                        MsgBox("Please select the type of construction")
                    End If
                    Exit Function
                End If

        End Select
        Return True
    End Function


    'Order of Tab
    ' 1 general
    ' 2 windows
    ' 3 curtain wall
    ' 4 Category

    'fill combobox with constructions from database
    Private Sub ComboBox5_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox5.MouseHover
        ' Each hover runs the query again, so the list reflects rows added or deleted since it was
        ' last opened.
        Dim SQLString As String
        SQLString = "SELECT  GLAZING FROM AllGlazingsbyCategory_User  "
        selectcombobox(ComboBox5, SQLString)

    End Sub

    Private Sub ComboBox14_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox14.MouseHover
        Dim SQLString As String
        SQLString = "SELECT FRAME   FROM AllFrames_User"
        selectcombobox(ComboBox14, SQLString)
    End Sub

    Private Sub ComboBox1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.MouseHover
        Dim SQLString As String
        SQLString = "SELECT  CONSTRUCTION   FROM AllConstructionsbyCategory_User  "
        selectcombobox(ComboBox1, SQLString)

    End Sub


    Private Sub ComboBox4_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox4.MouseHover
        Dim SQLString As String
        SQLString = "SELECT DISTINCT (CatName) FROM Category"
        selectcombobox(ComboBox4, SQLString)
    End Sub
    Private Sub ComboBox3_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox3.MouseHover

        Dim SQLString As String
        Dim a As Integer


        ' a stays 0 when ComboBox2 holds none of the eight names, and the query then asks for
        ' ENVTYPE = 0. For example, "Floor" gives 3 and lists the categories whose ENVTYPE is 3.
        Select Case ComboBox2.Text
            Case "Τοίχος", "Wall"
                a = 1
            Case "Οροφή", "Roof"
                a = 2
            Case "Δάπεδο", "Floor"
                a = 3
            Case "Πόρτα", "Door"
                a = 4
        End Select

        SQLString = "SELECT  DISTINCT (CatName) FROM Category where ENVTYPE = " & a & ""
        selectcombobox(ComboBox3, SQLString)
    End Sub

    'Function that populates the combo box with values
    Public Sub selectcombobox(ByVal combobox As ComboBox, ByVal sqlcomm As String)

        ' Results are always read from the table named AllConstructionsbyCategory_User, whatever
        ' query is passed. Every caller here uses mode 1, which fills that name.
        Dim m As DataSet = New DataSet
        Dim thisRow As DataRow
        Try

            combobox.Items.Clear()
            myConn(sqlcomm, m, 1)
            ' The list was just cleared, so the count test always passes, and the list is rebuilt
            ' from column 0 of every returned row.
            If combobox.Items.Count = 0 Or combobox.Items.Count <> m.Tables("AllConstructionsbyCategory_User").Rows.Count Then
                For Each thisRow In m.Tables("AllConstructionsbyCategory_User").Rows
                    combobox.Items.Add(thisRow(0).ToString)
                Next
                ' Leaves no item chosen, so the user has to pick one from the refreshed list.
                combobox.SelectedIndex = -1
            End If
        Catch ex As Exception
            ' On any failure, the full exception text is shown and the list may be left empty.
            MsgBox("Error: " & ex.ToString)
        End Try

    End Sub

    Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim m As DataSet = New DataSet
        Dim myDeletedquery As String
        ' SelectedIndex is -1 when the name was only typed and not picked from the list, so
        ' deletion requires a real pick.
        If ComboBox1.SelectedIndex > -1 Then

            ' Doubling single quotes keeps names such as O'Brien inside the SQL literal. Every row
            ' with that name is deleted.
            myDeletedquery = "DELETE  FROM AllConstructionsbyCategory_User where CONSTRUCTION = '" & ComboBox1.Text.Replace("'", "''") & "'"
            Dim myDeletedquery2 As String = "DELETE  FROM description where  exists (Select * from AllConstructionsbyCategory_User where CONSTRUCTION = '" & ComboBox1.Text.Replace("'", "''") & "'  and description.ConsdtructionID = AllConstructionsbyCategory_User.id)"
            ' The Description rows are deleted first because EXISTS finds them through the
            ' construction rows' id. If the construction rows were deleted first, nothing would
            ' match and the descriptions would stay.
            myConn(myDeletedquery2, m, 5)
            myConn(myDeletedquery, m, 1)


            If Flag = 1 Then
                MsgBox("Η κατασκευή έχει διαγραφεί")
            ElseIf Flag = 2 Then
                MsgBox("The construction has been deleted")
            End If

            ComboBox1.ResetText()
            ComboBox2.ResetText()
            ComboBox3.ResetText()
            TextBox1.ResetText()
            TextBox2.ResetText()
            TextBox3.ResetText()
            TextBox4.ResetText()
            CheckBox1.Checked = False

        Else

            If Flag = 1 Then
                MessageBox.Show("Παρακαλώ επιλέξτε κατασκευή", "Επιλογή κατασκευής", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ElseIf Flag = 2 Then
                MessageBox.Show("Please select construction", "Construction selection", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            ' Clearing createflag makes the next Button2 press validate and insert instead of only
            ' clearing the form.
            createflag = False
        End If
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' x holds the text of up to 13 columns, indexed by column position. Values from every
        ' matched row are appended to the same slot.
        Dim x(12) As String
        Dim m As DataSet = New DataSet
        Dim sel As String
        Dim thisRow As DataRow
        sel = "SELECT * from AllConstructionsbyCategory_User   where CONSTRUCTION = '" & ComboBox1.Text.Replace("'", "''") & "'"
        Dim descr As String
        descr = "Select * from description  , AllConstructionsbyCategory_User  where CONSTRUCTION = '" & ComboBox1.Text.Replace("'", "''") & "' and description.ConsdtructionID = AllConstructionsbyCategory_User.id  "
        myConn(sel, m, 1)


        For Each thisRow In m.Tables("AllConstructionsbyCategory_User").Rows
            For j As Integer = 0 To m.Tables("AllConstructionsbyCategory_User").Columns.Count - 1
                x(j) += thisRow(j).ToString
            Next
        Next

        ' The columns are read by position: 2 is the name, 1 the category, 5 the envelope code, 4
        ' the U-value, 6 the CM value and 8 metal cladding.
        TextBox1.Text = x(2)
        ComboBox3.Text = x(1)
        ' The raw code is shown first and replaced by a name when it is 1–4 and Flag is 1 or 2.
        ' For example, "3" with Flag 2 becomes "Floor". Select Case converts the text to a number
        ' to compare it with the cases.
        ComboBox2.Text = x(5)
        Select Case x(5)
            Case 1
                If Flag = 1 Then
                    ComboBox2.Text = "Τοίχος"
                ElseIf Flag = 2 Then
                    ComboBox2.Text = "Wall"
                End If
            Case 2
                If Flag = 1 Then
                    ComboBox2.Text = "Οροφή"
                ElseIf Flag = 2 Then
                    ComboBox2.Text = "Roof"
                End If
            Case 3
                If Flag = 1 Then
                    ComboBox2.Text = "Δάπεδο"
                ElseIf Flag = 2 Then
                    ComboBox2.Text = "Floor"
                End If
            Case 4
                If Flag = 1 Then
                    ComboBox2.Text = "Πόρτα"
                ElseIf Flag = 2 Then
                    ComboBox2.Text = "Door"
                End If
        End Select


        TextBox2.Text = x(6)
        TextBox4.Text = x(4)

        ' The text is converted to Boolean for this test, so "True" checks the box and "False"
        ' clears it.
        If x(8) = True Then
            CheckBox1.Checked = True
        Else
            CheckBox1.Checked = False
        End If

        ' The description is found by joining on the construction id. The text comes from column 1
        ' of the first row, and the box is left empty when no description exists.
        myConn(descr, m, 5)

        If m.Tables("Description").Rows.Count <> 0 Then
            TextBox3.Text = m.Tables("Description").Rows(0).Item(1)
        Else
            TextBox3.Text = ""
        End If


        ' Marks the form as showing an existing record, so the next Button2 press clears the form
        ' instead of inserting a copy.
        createflag = True


    End Sub


    ''' <summary>
    ''' End stops the whole application at once, without the normal form closing events.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button4.Click
        End
    End Sub
    ''' <summary>
    ''' Copies the Greek help files over the working help files. It runs whenever this button's
    ''' checked state changes, in either direction.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged

        Dim hlpPath As String = App_Path() & "HelpGr\iSBEM.hlp"
        Dim cntPath As String = App_Path() & "HelpGr\iSBEM.cnt"
        HelpFileLanguage(hlpPath, cntPath)
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged

        ' The English counterpart of the Greek handler, with the same behaviour.
        Dim hlpPath As String = App_Path() & "HelpEng\iSBEM.hlp"
        Dim cntPath As String = App_Path() & "HelpEng\iSBEM.cnt"
        HelpFileLanguage(hlpPath, cntPath)

    End Sub


    Public Sub HelpFileLanguage(ByVal hlpPath As String, ByVal cntPath As String)

        ' App_Path() is joined directly to the file names, so it must end with a path separator
        ' for the copies to land inside that folder.
        Dim hlpCopy As String = App_Path() & "iSBEM.hlp"
        Dim cntCopy As String = App_Path() & "iSBEM.cnt"

        ' Delete the files if they exist.
        Try

            ' File.Delete raises no error for a file that is absent, so the first switch also
            ' works. Deleting first is what lets the copy without overwrite below succeed.
            File.Delete(hlpCopy)
            File.Delete(cntCopy)

            'Copy the files
            File.Copy(hlpPath, hlpCopy)
            File.Copy(cntPath, cntCopy)

            ' Copy the files again and overwrite them
            File.Copy(hlpPath, hlpCopy, True)
            File.Copy(cntPath, cntCopy, True)

            Console.WriteLine("The second Copy operation succeeded, " & _
                 "which was expected.")


        Catch e As Exception
            ' Any error, such as a missing help file, is written to the console and shown.
            Console.WriteLine("Double copying is not allowed, " & _
                "which was not expected.")
            ' A failure at any step skips the steps after it. For example, a missing .cnt after
            ' the .hlp was copied leaves the new .hlp paired with no .cnt.
            ShowError(e)

        End Try

    End Sub
End Class
