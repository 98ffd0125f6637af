' Lets a user view, edit and delete the frame, glazing and construction records of a user library
' database through a Windows form. Picking a name in a combo box reads its row and its Description
' row into the edit controls, and the update buttons write the edited fields back with UPDATE
' statements built as text, followed by an UPDATE of the matching Description row. Every update
' first looks up the record's ID with returnID and stops through NotFound when nothing matched.
' Flag picks Greek (1) or English (2) labels, so the label-to-code lists used on save must stay in
' step with the code-to-label lists used on load. Other buttons pick files with browsing, fill the
' import window nctform from a project copy or the library, or gather CSV results into one XML
' file.
Partial Public Class UserLibrary
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared by both UPDATE calls in Button10_Click; the other handlers use a fresh DataSet for
    ''' each click.
    ''' </summary>
    Dim datasetsearch As New DataSet
    ''' <summary>
    ''' Set True once a frame or glazing record has been loaded, and False when a delete is tried
    ''' with no glazing chosen.
    ''' </summary>
    Dim createflag As Boolean
    Public cmd As New OleDb.OleDbCommand
    ''' <summary>
    ''' Chooses the interface language in every message and label here: 1 gives Greek text, 2 gives
    ''' English, and any other value shows nothing and leaves labels as they are.
    ''' </summary>
    Public Flag As Integer

    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox13 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox14 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox

    Private Sub ComboBox14_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox14.SelectedIndexChanged
        Dim dataset As DataSet
        ' Row values land by column position, so with one matching row myArr(1) holds the frame
        ' name, myArr(2) the U-value, myArr(3) the material text and myArr(4) the material code.
        Dim myArr(12) As String
        Dim i As Integer
        dataset = New DataSet
        TextBox13.ResetText()
        Dim myQuery As String = "SELECT * FROM AllFrames_User WHERE FRAME = '" & SqlText(ComboBox14.Text) & "'"
        Dim myDesc As String = "SELECT * FROM Description, AllFrames_User WHERE FRAME = '" & SqlText(ComboBox14.Text) & "' AND Description.FrameID = AllFrames_User.ID  "
        myConn(myQuery, dataset, 2)
        For Each row As DataRow In dataset.Tables("AllFrames_User").Rows
            For i = 0 To dataset.Tables("AllFrames_User").Columns.Count - 1
                myArr(i) &= row(i).ToString
            Next
        Next
        TextBox14.Text = myArr(1)
        ' The stored material text is shown first and stays only when the code below matches no
        ' case or Flag is neither 1 nor 2; PVC overrides it in both languages.
        ComboBox13.Text = myArr(3)
        ' The code is compared as a number, so a stored "3" matches Case 3 and shows "Steel" when
        ' Flag is 2; these codes are the ones Button10_Click writes as MATERIAL_ID.
        Select Case myArr(4)
            Case 1
                If Flag = 1 Then
                    ComboBox13.Text = "Μαλακό Ξύλο"
                ElseIf Flag = 2 Then
                    ComboBox13.Text = "Softwood"
                End If
            Case 2
                If Flag = 1 Then
                    ComboBox13.Text = "Σκληρό Ξύλο"
                ElseIf Flag = 2 Then
                    ComboBox13.Text = "Hardwood"
                End If
            Case 3
                If Flag = 1 Then
                    ComboBox13.Text = "Ατσάλι"
                ElseIf Flag = 2 Then
                    ComboBox13.Text = "Steel"
                End If
            Case 4
                If Flag = 1 Then
                    ComboBox13.Text = "Αλουμίνιο"
                ElseIf Flag = 2 Then
                    ComboBox13.Text = "Aluminium"
                End If
            Case 5
                ComboBox13.Text = "PVC"
            Case 6
                If Flag = 1 Then
                    ComboBox13.Text = "Άλλο"
                ElseIf Flag = 2 Then
                    ComboBox13.Text = "Other"
                End If
        End Select

        TextBox12.Text = myArr(2)
        ' The description query joins on FrameID, so a frame without a Description row leaves the
        ' box empty rather than failing on Rows(0).
        myConn(myDesc, dataset, 5)
        If dataset.Tables("Description").Rows.Count <> 0 Then
            TextBox13.Text = dataset.Tables("Description").Rows(0)(1)
        Else
            TextBox13.Text = ""
        End If

        createflag = True

    End Sub
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim dataset As DataSet
        Dim deleteStr As String
        dataset = New DataSet
        Dim myDesc As String
        If ComboBox5.SelectedIndex > -1 Then
            deleteStr = "DELETE  FROM AllGlazingsbyCategory_User where GLAZING = '" & SqlText(ComboBox5.Text) & "'"
            ' Descriptions are found through an EXISTS on the glazing table, so this statement
            ' must run before the glazing row is deleted; in the other order the subquery finds
            ' nothing and the descriptions stay behind.
            myDesc = "DELETE  FROM description where  exists (Select * from AllGlazingsbyCategory_User where GLAZING = '" & SqlText(ComboBox5.Text) & "'  and description.GlassID = AllGlazingsbyCategory_User.id)"
            myConn(myDesc, dataset, 5)
            myConn(deleteStr, dataset, 3)

            If Flag = 1 Then
                MsgBox("Η κατασκευή έχει διαγραφεί")
            ElseIf Flag = 2 Then
                MsgBox("The construction has been deleted")
            End If

            ' Every glazing field is cleared so that no values of the deleted record remain on
            ' screen to be saved again.
            ComboBox5.ResetText()
            ComboBox7.ResetText()
            TextBox8.ResetText()
            TextBox5.ResetText()
            TextBox7.ResetText()
            TextBox9.ResetText()
            TextBox6.ResetText()
            ComboBox6.ResetText()
        Else
            If Flag = 1 Then
                MessageBox.Show("Παρακαλώ επιλέξτε κατασκευή", "Επιλογή κατασκευής", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ElseIf Flag = 2 Then
                MessageBox.Show("Please select construction", "Construction selection", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            createflag = False
        End If

    End Sub
    Private Sub ComboBox5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox5.SelectedIndexChanged
        Dim dataset As DataSet
        Dim myArr(12) As String
        Dim i As Integer
        dataset = New DataSet
        ' Same load pattern as the frame handler: for a single matching row, slot 1 is the name, 3
        ' the U-value, 4 total solar transmission, 5 light transmission, 6 the value also shown in
        ' TextBox2, 7 the category and 9 the coating code.
        Dim myQuery As String = "SELECT * from  AllGlazingsbyCategory_User   where GLAZING = '" & SqlText(ComboBox5.Text) & "'"
        Dim myDesc As String = "Select * from description  , AllGlazingsbyCategory_User where GLAZING = '" & SqlText(ComboBox5.Text) & "' and description.GlassID = AllGlazingsbyCategory_User.id  "
        myConn(myQuery, dataset, 3)
        For Each row As DataRow In dataset.Tables("AllGlazingsbyCategory_User").Rows
            For i = 0 To dataset.Tables("AllGlazingsbyCategory_User").Columns.Count - 1
                myArr(i) &= row(i).ToString
            Next
        Next
        TextBox8.Text = myArr(1)
        TextBox5.Text = myArr(3)
        TextBox7.Text = myArr(4)
        TextBox9.Text = myArr(5)
        ' This reads the category currently shown, before the loaded record's category is filled
        ' in further down, and maps Greek and English labels to one English code, so "TRIBLE"
        ' becomes "TRIPLE".
        Select Case ComboBox7.Text

            Case "Μονό", "SINGLE"
                cmd.Parameters.AddWithValue("@CATEGORY", "SINGLE")
            Case "Διπλό", "DOUBLE"
                cmd.Parameters.AddWithValue("@CATEGORY", "DOUBLE")
            Case "Τριπλό", "TRIBLE"
                cmd.Parameters.AddWithValue("@CATEGORY", "TRIPLE")
            Case "Τετραπλό", "QUADRUPLE"
                cmd.Parameters.AddWithValue("@CATEGORY", "QUADRUPLE")
            Case "Άλλο", "OTHER / SPECIALIST"
                cmd.Parameters.AddWithValue("@CATEGORY", "OTHER / SPECIALIST")
        End Select

        ' Coating codes 1 to 3 match the coatingID values that Button7_Click saves; any other code
        ' leaves ComboBox6 unchanged.
        Select Case myArr(9)
            Case 1
                If Flag = 1 Then
                    ComboBox6.Text = "Καθαρό"
                ElseIf Flag = 2 Then
                    ComboBox6.Text = "Uncoated, clear"
                End If
            Case 2
                If Flag = 1 Then
                    ComboBox6.Text = "Σκιασμένο"
                ElseIf Flag = 2 Then
                    ComboBox6.Text = "Tinted"
                End If
            Case 3
                If Flag = 1 Then
                    ComboBox6.Text = "Ανακλώμενο"
                ElseIf Flag = 2 Then
                    ComboBox6.Text = "Reflectance, low-emissivity"
                End If
        End Select
        ' Stored category codes are matched exactly, as are the labels that the update stores.
        Select Case myArr(7)
            Case "SINGLE", "Μονό", "Single"
                If Flag = 1 Then
                    ComboBox7.Text = "Μονό"
                ElseIf Flag = 2 Then
                    ComboBox7.Text = "SINGLE"
                End If
            Case "DOUBLE", "Διπλό", "Douple"
                If Flag = 1 Then
                    ComboBox7.Text = "Διπλό"
                ElseIf Flag = 2 Then
                    ComboBox7.Text = "DOUBLE"
                End If
            ' "TRIBLE" is the English label set just below and saved as CATEGORY by Button7_Click,
            ' so listing it here lets a record saved from the English view load again.
            Case "TRIPLE", "Τριπλό", "TRIBLE", "Triple"
                If Flag = 1 Then
                    ComboBox7.Text = "Τριπλό"
                ElseIf Flag = 2 Then
                    ComboBox7.Text = "TRIBLE"
                End If
            Case "QUADRUPLE", "Τετραπλό", "Quadruple"
                If Flag = 1 Then
                    ComboBox7.Text = "Τετραπλό"
                ElseIf Flag = 2 Then
                    ComboBox7.Text = "QUADRUPLE"
                End If
            Case "OTHER / SPECIALIST", "Άλλο", "Other"
                If Flag = 1 Then
                    ComboBox7.Text = "Άλλο"
                ElseIf Flag = 2 Then
                    ComboBox7.Text = "OTHER / SPECIALIST"
                End If
        End Select
        TextBox2.Text = myArr(6)
        TextBox4.Text = myArr(4)
        ' The description is read only after the controls are filled, so a glazing with no
        ' Description row still shows its other fields.
        myConn(myDesc, dataset, 5)
        If dataset.Tables("Description").Rows.Count <> 0 Then
            TextBox6.Text = dataset.Tables("Description").Rows(0)(1)
        Else
            TextBox6.Text = ""
        End If
        createflag = True

    End Sub
    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        ' Picks a project file; choosing one enables Button13, which copies and opens it in the
        ' import window.
        browsing(TextBox10, "nct", Button13, True)

    End Sub
    ''' <summary>
    ''' The chosen path goes into textbox and enables BUTTON; with browseflag True, filetype is an
    ''' extension such as "nct", and with False it is used as the whole filter pattern.
    ''' </summary>
    Private Sub browsing(ByVal textbox As TextBox, ByVal filetype As String, ByVal BUTTON As Button, ByVal browseflag As Boolean)
        ' The box and the file list are cleared before the dialog opens, so cancelling still
        ' leaves both empty.
        textbox.Text = ""

        ListBox1.Items.Clear()
        Dim filescounter As Integer = 0
        Using fileDialog = New OpenFileDialog
            If browseflag = True Then
                fileDialog.Filter = "Input files (*." & filetype & ")|*." & filetype & ""
            Else
                fileDialog.Filter = "Input files (" & filetype & ")| " & filetype & ""
            End If
            fileDialog.Title = "Select File"

            ' Cancelling leaves through Exit Sub; the Using block still disposes the dialog.
            If fileDialog.ShowDialog() = DialogResult.OK Then
                If browseflag = False Then
                    ' Sibling files are found by replacing ".nct" throughout the path, so
                    ' C:\p\a.nct is checked for C:\p\a_dr.csv, a_epc.csv and a_sim.csv.
                    If IO.File.Exists(fileDialog.FileName.Replace(".nct", "_dr.csv")) Then
                        ListBox1.Items.Add(fileDialog.FileName.Replace(".nct", "_dr.csv"))

                        filescounter = filescounter + 1
                    End If
                    If IO.File.Exists(fileDialog.FileName.Replace(".nct", "_epc.csv")) Then
                        ListBox1.Items.Add(fileDialog.FileName.Replace(".nct", "_epc.csv"))
                        filescounter = filescounter + 1
                    End If
                    If IO.File.Exists(fileDialog.FileName.Replace(".nct", "_sim.csv")) Then
                        ListBox1.Items.Add(fileDialog.FileName.Replace(".nct", "_sim.csv"))
                        filescounter = filescounter + 1
                    End If
                    ' The two .inp files are listed when present but are not counted, since only
                    ' the CSV files are read by Button21_Click.
                    If IO.File.Exists(fileDialog.FileName.Replace(".nct", "_epc.inp")) Then
                        ListBox1.Items.Add(fileDialog.FileName.Replace(".nct", "_epc.inp"))

                    End If
                    If IO.File.Exists(fileDialog.FileName.Replace(".nct", ".inp")) Then
                        ListBox1.Items.Add(fileDialog.FileName.Replace(".nct", ".inp"))

                    End If
                    ' XML export is enabled only when all three CSV files exist; with two, the
                    ' message appears and Button21 stays disabled.
                    If filescounter = 3 Then
                        Button21.Enabled = True
                    Else
                        If Flag = 1 Then
                            MessageBox.Show("Δεν βρεθήκαν τα απαραίτητα για την διαδικασία αρχεία. Παρακαλώ δημιουργείστε πρώτα το ΠΕΑ", _
                                            "Δημιουργία XML", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                        ElseIf Flag = 2 Then
                            MessageBox.Show("Files required for the process not found. Please run EPC-Generator", _
                                            "XML Generation", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                        End If
                        Button21.Enabled = False
                    End If
                End If

                textbox.Text = fileDialog.FileName
                BUTTON.Enabled = True
            Else
                Exit Sub
            End If
        End Using
    End Sub
    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        ' Picks a library database; choosing one enables Button14, which loads its tables into the
        ' import window.
        browsing(TextBox11, "mdb", Button14, True)
    End Sub

    ''' <summary>
    ''' Shows the constructions and glazings of the chosen project file in the import window,
    ''' read from a working copy in the program's iNCT folder that the window deletes.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        ' The working copy keeps the chosen file's name, and the copy overwrites any earlier copy
        ' of the same name in the iNCT folder.
        strto = App_Path() & "iNCT\" & getFileName(TextBox10.Text.Replace("/", "\"))
        IO.File.Copy(TextBox10.Text, strto, True)
        ' The columns come in the order that nctform.Button1_Click reads them.
        importflag = 1
        nctform.filldatagridview(nctform.DataGridView1, "SELECT NAME, U_VALUE, TYPE_ENV, CM, METAL_CLADDING, CATEGORY FROM CONSTRUCTION", "CONSTRUCTION", 6)
        importflag = 1
        nctform.filldatagridview(nctform.DataGridView2, "SELECT CATEGORY, U_VALUE, TOT_SOL_TRANS, LIG_SOL_TRANS, DIR_SOL_TRANS, NAME, COATING FROM GLASS", "GLASS", 7)
        nctform.Show()
    End Sub

    ''' <summary>
    ''' Shows the constructions and glazings of the user library file in TextBox11 in the import window.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        ' Value 2 marks the user library tables; the queries alias nothing, so the columns keep
        ' their library names such as [TYPE-ENV] and CM1.
        importflag = 2
        nctform.filldatagridview(nctform.DataGridView1, "SELECT CONSTRUCTION, U_VALUE, [TYPE-ENV], CM1, [METAL-CLADDING], CATEGORY FROM AllConstructionsbyCategory_User", "AllConstructionsbyCategory_User", 1)
        importflag = 2
        nctform.filldatagridview(nctform.DataGridView2, "SELECT CATEGORY, U_VALUE, TOT_SOL_TRANS, LIG_SOL_TRANS, DIR_SOL_TRANS, GLAZING, COATING FROM AllGlazingsbyCategory_User", "AllGlazingsbyCategory_User", 3)
        nctform.Show()
    End Sub

    ''' <summary>
    ''' Gathers the rows of the CSV files that ListBox1 lists and writes them as XML beside the
    ''' project file in TextBox16.
    ''' </summary>
    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        Dim dataset As New DataSet
        ' Only the CSV entries are read, each queried as a table named after its file, and all of
        ' them go into one DataSet so the XML holds one table for each file.
        For Each item As String In ListBox1.Items
            If item.EndsWith(".csv") Then
                importflag = 3
                myConn("SELECT * FROM [" & getFileName(item) & "]", dataset, 8)
            End If
        Next
        ' The XML path comes from the project path with ".nct" replaced, so C:\p\a.nct is written
        ' as C:\p\a.xml, replacing any file already there.
        dataset.WriteXml(TextBox16.Text.Replace(".nct", ".xml"))
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Dim id, updateFrametoFrame, updateDescription As String
        Dim materialID As Integer

        ' validateFields is given 2 for frames, 1 for constructions and 3 for glazings, the same
        ' numbers these handlers pass to myConn for their tables.
        If validateFields(2) = False Then
            Exit Sub
        End If
        ' returnID gives an empty string when no frame has this name, and then nothing is written.
        id = returnID("SELECT ID FROM AllFrames_User WHERE FRAME = '" & SqlText(ComboBox14.Text) & "'", 2, "AllFrames_User")
        If NotFound(id) Then Exit Sub


        ' A label not listed here leaves materialID at 0, which the frame loader maps back to no
        ' label.
        Select Case ComboBox13.Text
            Case "Αλουμίνιο", "Aluminium"
                materialID = 4
            Case "Μαλακό Ξύλο", "Softwood", "Μαλακό ξύλο"
                materialID = 1
            Case "Σκληρό Ξύλο", "Hardwood"
                materialID = 2
            Case "Ατσάλι", "Steel"
                materialID = 3
            Case "PVC"
                materialID = 5
            Case "Άλλο", "Other"
                materialID = 6


        End Select

        ' Str writes the numbers with a point whatever the culture, as SQL reads them.
        updateFrametoFrame = "UPDATE AllFrames_User" _
                        & " SET FRAME = '" & SqlText(TextBox14.Text) & "'," _
                        & " MATERIAL = '" & SqlText(ComboBox13.Text) & "'," _
                       & " MATERIAL_ID = " & materialID & "," _
                        & " U_VALUE = " & Str(CDbl(TextBox12.Text)) & "" _
                        & "  WHERE  AllFrames_User.ID = " & CInt(id) & ""
        ' The frame row is updated before its description; both updates use the ID read before the
        ' rename, so changing the name in TextBox14 does not break the match.
        myConn(updateFrametoFrame, datasetsearch, 2)

        updateDescription = "UPDATE Description SET Description = '" & SqlText(TextBox13.Text) & "' WHERE FrameID = " & CInt(id) & ""

        myConn(updateDescription, datasetsearch, 5)
        ' The combo then shows the new name from TextBox14 in place of the old one.
        UpdateMessage(ComboBox14, TextBox14)

    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim dataset As DataSet
        dataset = New DataSet
        Dim id, updateConstructionStr, updateDescription As String
        Dim metalCladding As Integer
        Dim ENVTypeID As Integer
        If validateFields(1) = False Then
            Exit Sub
        End If

        id = returnID("SELECT ID FROM AllConstructionsbyCategory_User WHERE CONSTRUCTION = '" & SqlText(ComboBox1.Text) & "'", 1, "AllConstructionsbyCategory_User")
        If NotFound(id) Then Exit Sub
        ' An unlisted envelope type leaves ENVTypeID at 0.
        Select Case ComboBox2.Text
            Case "Τοίχος", "Wall"
                ENVTypeID = 1
            Case "Οροφή", "Roof"
                ENVTypeID = 2
            Case "Δάπεδο", "Floor"
                ENVTypeID = 3
            Case "Πόρτα", "Door"
                ENVTypeID = 4
        End Select

        ' A checked box is stored as -1, the numeric value of True in VB and in Access yes/no
        ' fields.
        If CheckBox1.Checked = True Then
            metalCladding = -1
        Else
            metalCladding = 0
        End If

        ' Str writes the numbers with a point whatever the culture, as SQL reads them.
        updateConstructionStr = "UPDATE AllConstructionsbyCategory_User" _
                        & " SET CONSTRUCTION = '" & SqlText(TextBox1.Text) & "'," _
                        & " CATEGORY = '" & SqlText(ComboBox3.Text) & "'," _
                       & " U_VALUE = " & Str(CDbl(TextBox4.Text)) & "," _
                        & " [TYPE-ENV] = " & ENVTypeID & "," _
                        & " CM1 = " & Str(CDbl(TextBox2.Text)) & "," _
                        & " CM2 = " & Str(CDbl(TextBox2.Text)) & "," _
                        & " [METAL-CLADDING] = " & metalCladding & "" _
                        & "  WHERE  AllConstructionsbyCategory_User.ID = " & CInt(id) & ""
        ' CDbl reads the boxes in the current culture and Str then writes them with a point and a
        ' leading space, so "0,35" typed in a comma culture is sent as " 0.35"; CM1 and CM2 both
        ' take TextBox2.
        myConn(updateConstructionStr, dataset, 1)

        updateDescription = "UPDATE Description SET Description = '" & SqlText(TextBox3.Text) & "' WHERE ConsdtructionID = " & CInt(id) & ""
        myConn(updateDescription, dataset, 5)
        UpdateMessage(ComboBox1, TextBox1)
    End Sub
    ''' <summary>
    ''' Runs the query into a new DataSet and reads the named table back from it, which is why
    ''' TableName must match the table the query fills.
    ''' </summary>
    Function returnID(ByVal SqlCommand As String, ByVal DataSetNum As Integer, ByVal TableName As String) As String

        Dim myID As String = ""
        Dim myConstrDs As DataSet

        myConstrDs = New DataSet

        myConn(SqlCommand, myConstrDs, DataSetNum)
        ' Every cell of every row overwrites myID, so for a query selecting only ID the result is
        ' the last matching row's ID, and with no rows it stays "".
        For Each conrow As DataRow In myConstrDs.Tables(TableName).Rows
            For i = 0 To myConstrDs.Tables(TableName).Columns.Count - 1
                myID = conrow(i).ToString
            Next

        Next
        Return myID

    End Function

    ''' <summary>
    ''' True when returnID found no record, after asking for one to be chosen.
    ''' </summary>
    Private Function NotFound(ByVal id As String) As Boolean
        ' Any non-empty ID counts as found; callers exit when this returns True, so nothing is
        ' written without a record.
        If id <> "" Then Return False
        If Flag = 1 Then
            MessageBox.Show("Παρακαλώ επιλέξτε κατασκευή", "Επιλογή κατασκευής", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ElseIf Flag = 2 Then
            MessageBox.Show("Please select construction", "Construction selection", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        Return True
    End Function

    Private Function SqlText(ByVal value As String) As String
        ' Doubling single quotes keeps text inside the SQL string literal, so it's becomes it''s.
        Return value.Replace("'", "''")
    End Function

    Public Sub UpdateMessage(ByVal cmb As ComboBox, ByVal txtbox As TextBox)

        If Flag = 1 Then
            MessageBox.Show("Η κατασκευή έχει ενημερωθεί", "Ενημέρωση κατασκευής", _
                                MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        ElseIf Flag = 2 Then
            MessageBox.Show("The construction has been updated", "Update Record", _
                                MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End If
        ' The combo keeps showing the renamed record while its list is emptied, so old names
        ' cannot be chosen again until the list is filled anew.
        cmb.Text = txtbox.Text
        cmb.Items.Clear()
    End Sub
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Dim dataset As DataSet
        dataset = New DataSet
        Dim id, updateGlazingStr, updateDescription As String
        Dim coatingID As Integer
        If validateFields(3) = False Then
            Exit Sub
        End If

        id = returnID("SELECT ID FROM AllGlazingsbyCategory_User WHERE GLAZING = '" & SqlText(ComboBox5.Text) & "'", 3, "AllGlazingsbyCategory_User")
        If NotFound(id) Then Exit Sub
        ' Several spellings and cases of each label map to one code; an unlisted coating leaves
        ' coatingID at 0.
        Select Case ComboBox6.Text
            Case "Καθαρό", "Uncoated, clear", "Uncoated, Clear"
                coatingID = 1
            Case "Σκιασμένο", "σκιασμένο", "Tinted"
                coatingID = 2
            Case "Ανακλώμενο", "Reflectance, low-emissivity", "Ανάκλαση", "Reflectance, low emissivity"
                coatingID = 3
        End Select

        ' Str writes the numbers with a point whatever the culture, as SQL reads them.
        updateGlazingStr = "UPDATE AllGlazingsbyCategory_User" _
                        & " SET GLAZING = '" & SqlText(TextBox8.Text) & "'," _
                        & " U_VALUE = " & Str(CDbl(TextBox5.Text)) & "," _
                       & " TOT_SOL_TRANS = " & Str(CDbl(TextBox7.Text)) & "," _
                        & " LIG_SOL_TRANS = " & Str(CDbl(TextBox9.Text)) & "," _
                        & " COATING = '" & SqlText(ComboBox6.Text) & "', COATING_ID = " & coatingID & "," _
                        & " CATEGORY = '" & SqlText(ComboBox7.Text) & "'" _
                        & " WHERE  AllGlazingsbyCategory_User.ID = " & CInt(id) & ""
        myConn(updateGlazingStr, dataset, 3)

        updateDescription = "UPDATE Description SET Description = '" & SqlText(TextBox6.Text) & "' WHERE GlassID = " & CInt(id) & ""
        myConn(updateDescription, dataset, 5)
        UpdateMessage(ComboBox5, TextBox8)
    End Sub
    ''' <summary>
    ''' End halts the whole application at once, without raising the forms' closing events.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        End
    End Sub
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        End
    End Sub
    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        End
    End Sub
    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Same picker as Button18 but for .inp files, enabling Button14 instead of Button13.
        browsing(TextBox10, "inp", Button14, True)
    End Sub


End Class
