' Switches the library form between Greek and English, and adds, checks and deletes user glazing
' and frame entries. Button16 and Button17 set Flag to 1 or 2, clear and refill the combo lists,
' and relabel the controls from the Greek or English column of FormItems. Flag then picks the
' language of every later message box. Saving a glazing or frame runs validateFields, then
' CheckIfsame, then an INSERT whose parameters go onto the shared cmd, then a MAX(ID) query, and
' then a second INSERT that links a Description row to the new ID. When createflag is set, the
' next save click only resets it and clears the inputs; the delete handler always sets it back to
' False.
Partial Public Class UserLibrary
    Inherits Form

#Region "Greek - English"
    ''' <summary>
    ''' Relabels tabs, labels, buttons and controls on nctform by row position in FormItems:
    ''' argument 1 reads the Greek column and 2 the English one. The rows must therefore keep the
    ''' same order in both columns and number at least 41, since row 40 is the highest one read. For
    ''' example, TabControl1 pages 0 to 4 take rows 0 to 4, and page 5 takes row 39.
    ''' </summary>
    Public Sub FillItems(ByVal x As Integer)

        Dim dataset1 As New DataSet
        Dim sqlcomand As String = ""


        ' Only 1 and 2 build a query; the callers in this file pass only those two values.
        If x = 1 Then
            sqlcomand = "SELECT Greek FROM FormItems"
        ElseIf x = 2 Then
            sqlcomand = "SELECT English FROM FormItems"
        End If

        myConn(sqlcomand, dataset1, 4)


        ' rowscount is set only when a query was built, so any other argument leaves its previous
        ' count in place.
        If sqlcomand.Contains("SELECT") Then
            rowscount = dataset1.Tables("FormItems").Rows.Count
        End If

        For index = 0 To 4
            Me.TabControl1.TabPages(index).Text = dataset1.Tables("FormItems").Rows(index)(0)
        Next

        ' TabControl1 needs at least six pages; page 5 reads row 39 rather than row 5.
        Me.TabControl1.TabPages(5).Text = dataset1.Tables("FormItems").Rows(39)(0)


        'Για την φόρμα nct
        nctform.Label2.Text = dataset1.Tables("FormItems").Rows(1)(0)
        ' The nctform labels take rows in reverse order: Label2 gets row 1 and Label3 gets row 0.
        nctform.Label3.Text = dataset1.Tables("FormItems").Rows(0)(0)

        '*********************Για το tab control 2******************
        Label2.Text = dataset1.Tables("FormItems").Rows(6)(0)
        ' Row 7 feeds Label3, Label32, Label24 and Label34, so editing that one FormItems entry
        ' relabels all four.
        Label3.Text = dataset1.Tables("FormItems").Rows(7)(0)

        '*********************Για το tab control 3  *******************************'                
        Label32.Text = dataset1.Tables("FormItems").Rows(7)(0)

        '*************************************'Για το tab control 4  Πόρτα********************************************'
        Label24.Text = dataset1.Tables("FormItems").Rows(7)(0)
        Label34.Text = dataset1.Tables("FormItems").Rows(7)(0)
        Label4.Text = dataset1.Tables("FormItems").Rows(8)(0)
        Label23.Text = dataset1.Tables("FormItems").Rows(8)(0)
        Label5.Text = dataset1.Tables("FormItems").Rows(9)(0)
        Label17.Text = dataset1.Tables("FormItems").Rows(9)(0)
        Label29.Text = dataset1.Tables("FormItems").Rows(9)(0)

        Label6.Text = dataset1.Tables("FormItems").Rows(10)(0)
        Label18.Text = dataset1.Tables("FormItems").Rows(11)(0)
        Label7.Text = dataset1.Tables("FormItems").Rows(11)(0)
        Label30.Text = dataset1.Tables("FormItems").Rows(11)(0)
        Label9.Text = dataset1.Tables("FormItems").Rows(13)(0)
        Label8.Text = dataset1.Tables("FormItems").Rows(12)(0)

        'Για το Label1
        Label1.Text = dataset1.Tables("FormItems").Rows(37)(0)

        '**********για  το tab control 5*****************
        Label14.Text = dataset1.Tables("FormItems").Rows(40)(0)

        Label33.Text = dataset1.Tables("FormItems").Rows(16)(0)
        Label22.Text = dataset1.Tables("FormItems").Rows(17)(0)
        Label21.Text = dataset1.Tables("FormItems").Rows(18)(0)
        Label20.Text = dataset1.Tables("FormItems").Rows(19)(0)
        Label19.Text = dataset1.Tables("FormItems").Rows(20)(0)
        Label35.Text = dataset1.Tables("FormItems").Rows(21)(0)
        Label25.Text = dataset1.Tables("FormItems").Rows(22)(0)
        Label26.Text = dataset1.Tables("FormItems").Rows(23)(0)
        Label35.Text = dataset1.Tables("FormItems").Rows(21)(0)
        Label31.Text = dataset1.Tables("FormItems").Rows(25)(0)
        Label27.Text = dataset1.Tables("FormItems").Rows(26)(0)
        Label13.Text = dataset1.Tables("FormItems").Rows(33)(0)
        Label10.Text = dataset1.Tables("FormItems").Rows(34)(0)
        Label12.Text = dataset1.Tables("FormItems").Rows(35)(0)
        Label36.Text = dataset1.Tables("FormItems").Rows(38)(0)
        ' Buttons 18, 19, 22 and 26 share row 28, so one FormItems entry sets all four captions.
        Button13.Text = dataset1.Tables("FormItems").Rows(24)(0)
        Button14.Text = dataset1.Tables("FormItems").Rows(27)(0)
        Button18.Text = dataset1.Tables("FormItems").Rows(28)(0)
        Button19.Text = dataset1.Tables("FormItems").Rows(28)(0)
        Button22.Text = dataset1.Tables("FormItems").Rows(28)(0)
        Button26.Text = dataset1.Tables("FormItems").Rows(28)(0)

        ' The first page of each of TabControl2 to TabControl5 takes the same row 14.
        TabControl2.TabPages(0).Text = dataset1.Tables("FormItems").Rows(14)(0)
        TabControl3.TabPages(0).Text = dataset1.Tables("FormItems").Rows(14)(0)
        TabControl4.TabPages(0).Text = dataset1.Tables("FormItems").Rows(14)(0)
        TabControl5.TabPages(0).Text = dataset1.Tables("FormItems").Rows(14)(0)

        ' Row 15 also supplies the captions of Button30 and nctform.Button4 below.
        Button4.Text = dataset1.Tables("FormItems").Rows(15)(0)
        Button8.Text = dataset1.Tables("FormItems").Rows(15)(0)
        Button9.Text = dataset1.Tables("FormItems").Rows(15)(0)
        Button15.Text = dataset1.Tables("FormItems").Rows(15)(0)

        Button21.Text = dataset1.Tables("FormItems").Rows(4)(0)
        Button27.Text = dataset1.Tables("FormItems").Rows(36)(0)
        Button30.Text = dataset1.Tables("FormItems").Rows(15)(0)

        'Για το κουμπί του εξωτερικού τοίχου (nct -DC)
        nctform.Button4.Text = dataset1.Tables("FormItems").Rows(15)(0)
        nctform.Button1.Text = dataset1.Tables("FormItems").Rows(32)(0)
        'ελαφρυ  βαρυ
        RadioButton1.Text = dataset1.Tables("FormItems").Rows(29)(0)
        RadioButton2.Text = dataset1.Tables("FormItems").Rows(30)(0)

        GroupBox1.Text = dataset1.Tables("FormItems").Rows(31)(0)

    End Sub

    ''' <summary>
    ''' Switches to Greek. Flag is set before the refills so that any message shown afterwards is in
    ''' Greek. clearItems must run before FillComboItems, because AddRange appends and would
    ''' otherwise leave both languages in the lists. The three upgrade buttons get fixed text here
    ''' rather than rows from FormItems.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click

        Button1.Text = ("Αναβάθμιση της Βιβλιοθήκης Κατασκευών του SBEM")
        Button7.Text = ("Αναβάθμιση της Βιβλιοθήκης Υαλοκατασκευών του SBEM")

        Button10.Text = ("Αναβάθμιση της Βιβλιοθήκης Κατασκευών  Πλαισίου του SBEM")

        Flag = 1
        clearItems()
        FillComboItems(1)
        FillItems(1)
    End Sub

    ''' <summary>
    ''' English counterpart of Button16_Click, using Flag 2 and the English column; the same
    ''' clear-then-fill order applies.
    ''' </summary>
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click

        Button1.Text = ("Update the SBEM Constuction Library")
        Button7.Text = ("Update the SBEM Glazing Library")
        Button10.Text = ("Update the SBEM Frames Library")

        Flag = 2
        clearItems()
        FillComboItems(2)
        FillItems(2)

    End Sub
#End Region
    ''' <summary>
    ''' Empties the same five lists that FillComboItems fills, so a language switch leaves no items
    ''' from the previous language; ComboBox14 is not touched.
    ''' </summary>
    Public Sub clearItems() 'Για την διαγραφή των στοιχείων απο το CombοΒoxes
        ComboBox2.Items.Clear()
        ComboBox6.Items.Clear()
        ComboBox7.Items.Clear()
        ComboBox13.Items.Clear()
        ComboBox8.Items.Clear()
    End Sub
    ''' <summary>
    ''' The item texts here must match the Case labels in Button6_Click and Button12_Click, which
    ''' turn them into stored values. A value other than 1 or 2 adds nothing, leaving the lists
    ''' empty after clearItems.
    ''' </summary>
    Public Sub FillComboItems(ByVal x As Integer)
        If x = 1 Then
            ComboBox2.Items.AddRange(New Object() {"Τοίχος", "Οροφή", "Δάπεδο", "Πόρτα"})
            ComboBox8.Items.AddRange(New Object() {"Τοίχος", "Οροφή", "Δάπεδο", "Πόρτα"})

            ComboBox7.Items.AddRange(New Object() {"Μονό", "Διπλό", "Τριπλό", "Τετραπλό", "Άλλο"})
            ComboBox6.Items.AddRange(New Object() {"Καθαρό", "Tinted", "Ανάκλαση"})

            ComboBox13.Items.AddRange(New Object() {"Αλουμίνιο", "Μαλακό ξύλο", "Σκληρό Ξύλο", "Ατσάλι", "PVC", "Άλλο"}) ' Για το έυρος τους υλικου

        ElseIf x = 2 Then
            ComboBox2.Items.AddRange(New Object() {"Wall", "Roof", "Floor", "Door"})
            ComboBox8.Items.AddRange(New Object() {"Wall", "Roof", "Floor", "Door"})

            ComboBox7.Items.AddRange(New Object() {"Single", "Douple", "Triple", "Quadruple", "Other"})
            ComboBox6.Items.AddRange(New Object() {"Uncoated, Clear", "Tinted", "Reflectance, low emissivity"})
            ComboBox13.Items.AddRange(New Object() {"Aluminium", "Softwood", "Hardwood", "Steel", "PVC", "Other"}) 'Για το έυρος τους υλικου

        End If

    End Sub
    ''' <summary>
    ''' Runs sqlcommand into dataset, then compares the given column of each row of table with the
    ''' text using String.Equals, which is case-sensitive, so "Oak" and "oak" count as different. It
    ''' returns False at the first match and True when no row matches, including when the table is
    ''' empty.
    ''' </summary>
    Public Function CheckIfsame(ByVal dataset As DataSet, ByVal table As String, ByVal TextBox As String, ByVal sqlcommand As String, ByVal thecase As Integer, ByVal columns As Integer) As Boolean
        'Ελέγχει ένα προς ένα αν το στοιχείο υπάρχει ήδη στη στήλη columns του πίνακα
        myConn(sqlcommand, dataset, thecase)
        For index = 0 To dataset.Tables(table).Rows.Count - 1
            If dataset.Tables(table).Rows(index)(columns).ToString.Equals(TextBox) Then
                ' Case 9 checks silently. Otherwise Flag picks Greek or English, and a Flag other
                ' than 1 or 2 shows nothing but still returns False.
                If Not thecase = 9 Then
                    If Flag = 1 Then
                        MessageBox.Show("Το αντικείμενο αυτό  υπάρχει ήδη στη βιβλιοθήκη κατασκευών", "Υπάρχουσα κατασκευή", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    ElseIf Flag = 2 Then
                        MessageBox.Show("This object already exist in the construction's library", "Existing Construction", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End If

                Return False
            End If
        Next
        Return True 'Δεν υπάρχει το ίδιο
    End Function

    ''' <summary>
    ''' End stops the whole application at once, not just this form.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        End
    End Sub

    ''' <summary>
    ''' Saves a new user glazing. The order matters: validation, then the duplicate check of
    ''' TextBox8 against column 1, then the glazing INSERT, then MAX(ID) to find the row just added,
    ''' then the Description INSERT linked through GlassID.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim sqlcommand As String
        Dim id As String


        Dim dataset1 As New DataSet

        Dim sqlcmd = "Select * FROM AllGlazingsbyCategory_User  "
        Dim table = "AllGlazingsbyCategory_User"
        Dim thecase = 3

        ' A set createflag makes this click only clear the flag and the inputs, saving nothing.
        If createflag = True Then
            createflag = False
        Else

            If Not validateFields(thecase) Then
                Exit Sub
            End If

            If Not CheckIfsame(dataset1, table, TextBox8.Text, sqlcmd, thecase, 1) Then
                Exit Sub
            End If


            ' Parameters go onto the shared cmd before myConn runs the INSERT that names them.
            ' CDbl converts with the current culture; validateFields has refused text that is not
            ' a number.
            cmd.Parameters.AddWithValue("@GLAZING", TextBox8.Text)
            cmd.Parameters.AddWithValue("@UVALUE", CDbl(TextBox5.Text))
            cmd.Parameters.AddWithValue("@TOTSOLTRANS", CDbl(TextBox7.Text))
            cmd.Parameters.AddWithValue("@LIGSOLTRANS", CDbl(TextBox9.Text))
            ' DIR_SOL_TRANS is stored as 1 for every glazing added here.
            cmd.Parameters.AddWithValue("@DIRSOLTRANS", 1)

            'Οπως και πάνω εδώ για το 4ο  combobox   θα κανει την επιλογή
            Select Case ComboBox7.Text
                ' Each Case accepts the Greek item, the stored upper-case form and the English
                ' item, so all three map to one stored category; for example, "Douple" from the
                ' English list is stored as "DOUBLE".
                Case "Μονό", "SINGLE", "Single"
                    cmd.Parameters.AddWithValue("@CATEGORY", "SINGLE")
                Case "Διπλό", "DOUBLE", "Douple"
                    cmd.Parameters.AddWithValue("@CATEGORY", "DOUBLE")
                Case "Τριπλό", "TRIBLE", "Triple"
                    cmd.Parameters.AddWithValue("@CATEGORY", "TRIPLE")
                Case "Τετραπλό", "QUADRUPLE", "Quadruple"
                    cmd.Parameters.AddWithValue("@CATEGORY", "QUADRUPLE")
                Case "Άλλο", "OTHER / SPECIALIST", "Other"
                    cmd.Parameters.AddWithValue("@CATEGORY", "OTHER / SPECIALIST")
                Case Else
                    ' Other text is stored as typed, as the update does.
                    cmd.Parameters.AddWithValue("@CATEGORY", ComboBox7.Text)
            End Select

            ' COATING_ID follows the match: 1 for clear, 2 for tinted, 3 for reflective, and 0 for
            ' any unlisted text, which is then stored as typed. For example, Greek "Ανάκλαση" is
            ' stored as "Reflectance, low-emissivity" with ID 3.
            Select Case ComboBox6.Text
                Case "Καθαρό", "Uncoated, clear", "Uncoated, Clear"
                    cmd.Parameters.AddWithValue("@COATING", "Uncoated, clear")
                    cmd.Parameters.AddWithValue("@COATINGID", 1)
                Case "σκιασμένο", "Tinted"
                    cmd.Parameters.AddWithValue("@COATING", "Tinted")
                    cmd.Parameters.AddWithValue("@COATINGID", 2)
                Case "Ανακλώμενο", "Reflectance, low-emissivity", "Ανάκλαση", "Reflectance, low emissivity"
                    cmd.Parameters.AddWithValue("@COATING", "Reflectance, low-emissivity")
                    cmd.Parameters.AddWithValue("@COATINGID", 3)
                Case Else
                    cmd.Parameters.AddWithValue("@COATING", ComboBox6.Text)
                    cmd.Parameters.AddWithValue("@COATINGID", 0)
            End Select
            sqlcommand = "INSERT INTO AllGlazingsbyCategory_User(GLAZING,U_VALUE,TOT_SOL_TRANS,LIG_SOL_TRANS,DIR_SOL_TRANS,CATEGORY , COATING, COATING_ID) Values (@GLAZING,@UVALUE,@TOTSOLTRANS,@LIGSOLTRANS,@DIRSOLTRANS,@CATEGORY , @COATING, @COATINGID)"
            myConn(sqlcommand, dataset1, thecase)

            ' MAX(ID) is taken as the ID of the row just inserted, which holds only while no other
            ' insert lands in between.
            sqlcmd = "Select MAX(ID) from AllGlazingsbyCategory_User "
            myConn(sqlcmd, dataset1, thecase)

            ' The new ID is read by position, from column 10 of row 0 of that table in dataset1,
            ' and is kept as a String for the GlassID parameter.
            id = dataset1.Tables("AllGlazingsbyCategory_User").Rows(0)(10)
            sqlcommand = "insert into Description (Description,GlassID)values (@Description,@GlassID)"
            cmd.Parameters.AddWithValue("@Description", TextBox6.Text)
            cmd.Parameters.AddWithValue("@GlassID", id)
            ' The Description insert uses case 5, the same case the delete handler uses for
            ' Description rows.
            myConn(sqlcommand, dataset1, 5)
            If Flag = 1 Then
                MessageBox.Show("Έχετε προσθέσει νέα κατασκευή", "Προσθήκη κατασκευής", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ElseIf Flag = 2 Then
                MessageBox.Show("You have added a new construction", "Add Construction", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If


        ' The inputs are cleared on the createflag path and after a save, but not when validation
        ' or the duplicate check exits early, so the user can correct the entry.
        ComboBox7.ResetText()
        TextBox8.ResetText()
        TextBox5.ResetText()
        TextBox7.ResetText()
        TextBox9.ResetText()
        TextBox6.ResetText()
        ComboBox6.ResetText()
    End Sub
    ''' <summary>
    ''' Flag starts at 1, so messages are in Greek until Button17 is clicked.
    ''' </summary>
    Private Sub UserLibrary_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Flag = 1
        Me.TabControl1.TabPages(4).Enabled = False 'Δεν θα πατήσει ποτέ αυτό την καρτέλα,είναι τυπική για να κρατήσει τον κωδικά για την γλώσσα.
    End Sub

    ''' <summary>
    ''' Saves a new user frame in the same order as the glazing save: validation, the duplicate
    ''' check of TextBox14 against column 1, the frame INSERT, MAX(ID), and then a Description row
    ''' linked through FrameID.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        Dim sqlcommand As String
        Dim id As String
        Dim thecase As Integer
        Dim dataset As New DataSet
        If createflag = True Then
            createflag = False
        Else
            Dim sqlcmd As String
            Dim table As String = "AllFrames_User"
            sqlcmd = "Select * FROM AllFrames_User  "
            thecase = 2

            If Not validateFields(thecase) Then
                Exit Sub
            End If
            If Not CheckIfsame(dataset, table, TextBox14.Text, sqlcmd, thecase, 1) Then
                Exit Sub
            End If

            sqlcommand = "INSERT INTO AllFrames_User (FRAME, U_VALUE, MATERIAL, MATERIAL_ID) Values (@FRAME, @UVALUE, @MATERIAL,@MATERIALID)"


            cmd.Parameters.AddWithValue("@FRAME", TextBox14.Text)

            cmd.Parameters.AddWithValue("@UVALUE", CDbl(TextBox12.Text))

            ' The stored ID comes from the text, not from the list position: "Aluminium" is item 0
            ' in ComboBox13 but stores MATERIAL_ID 4. Text that matches no case is stored as
            ' typed with MATERIAL_ID 0, as the update does.
            Select Case ComboBox13.Text
                Case "Μαλακό Ξύλο", "Softwood", "Μαλακό ξύλο"
                    cmd.Parameters.AddWithValue("@MATERIAL", "Softwood")
                    cmd.Parameters.AddWithValue("@MATERIALID", 1)

                Case "Σκληρό Ξύλο", "Hardwood"
                    cmd.Parameters.AddWithValue("@MATERIAL", "Hardwood")
                    cmd.Parameters.AddWithValue("@MATERIALID", 2)
                Case "Ατσάλι", "Steel"
                    cmd.Parameters.AddWithValue("@MATERIAL", "Steel")
                    cmd.Parameters.AddWithValue("@MATERIALID", 3)
                Case "Αλουμίνιο", "Aluminium"
                    cmd.Parameters.AddWithValue("@MATERIAL", "Aluminium")
                    cmd.Parameters.AddWithValue("@MATERIALID", 4)
                Case "PVC"
                    cmd.Parameters.AddWithValue("@MATERIAL", "PVC")
                    cmd.Parameters.AddWithValue("@MATERIALID", 5)
                Case "Άλλο", "Other"
                    cmd.Parameters.AddWithValue("@MATERIAL", "Other")
                    cmd.Parameters.AddWithValue("@MATERIALID", 6)
                Case Else
                    cmd.Parameters.AddWithValue("@MATERIAL", ComboBox13.Text)
                    cmd.Parameters.AddWithValue("@MATERIALID", 0)
            End Select

            myConn(sqlcommand, dataset, thecase)
            sqlcmd = "SELECT MAX(ID) FROM AllFrames_User "
            myConn(sqlcmd, dataset, thecase)

            ' The new frame's ID is read by position, from column 5 of row 0.
            id = dataset.Tables("AllFrames_User").Rows(0)(5)

            sqlcommand = "INSERT INTO Description (Description, FrameID )VALUES (@Description,@FrameID)"

            cmd.Parameters.AddWithValue("@Description", TextBox13.Text)
            cmd.Parameters.AddWithValue("@FrameID", id)

            myConn(sqlcommand, dataset, 5)

            If Flag = 1 Then
                MessageBox.Show("Έχετε προσθέσει νέα κατασκευή", "Προσθήκη κατασκευής", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ElseIf Flag = 2 Then
                MessageBox.Show("You have added a new construction", "Add Construction", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        End If
        ' ComboBox14 is reset as well, clearing any frame selected for deletion.
        ComboBox14.ResetText()
        ComboBox13.ResetText()
        TextBox14.ResetText()
        TextBox12.ResetText()
        TextBox13.ResetText()
    End Sub

    ''' <summary>
    ''' Deletes the frame chosen in ComboBox14 together with its Description rows. Nothing is
    ''' deleted unless an item is selected, so text typed without a selection is refused.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        Dim tableOneDelete As String
        Dim tableTwoDelete As String
        Dim dataset As New DataSet

        If ComboBox14.SelectedIndex > -1 Then
            ' Single quotes are doubled before the name is placed in the SQL text, so a name such
            ' as Oak's becomes 'Oak''s' and still matches.
            tableOneDelete = "DELETE  FROM AllFrames_User where FRAME = '" + Replace(ComboBox14.Text, "'", "''") + "'"
            tableTwoDelete = "DELETE  FROM Description WHERE  EXISTS (SELECT * FROM AllFrames_User where FRAME = '" + Replace(ComboBox14.Text, "'", "''") + "'  and Description.FrameID = AllFrames_User.ID)"

            ' The Description rows must go first, because their DELETE finds them through an
            ' EXISTS on AllFrames_User, which matches nothing once the frame row is gone.
            myConn(tableTwoDelete, dataset, 5)
            myConn(tableOneDelete, dataset, 2)

            If Flag = 1 Then
                MsgBox("Η κατασκευή έχει διαγραφεί")
            ElseIf Flag = 2 Then
                MsgBox("The construction has been deleted")
            End If

            ComboBox14.ResetText()
            ComboBox13.ResetText()
            TextBox14.ResetText()
            TextBox12.ResetText()
            TextBox13.ResetText()

        Else

            If Flag = 1 Then
                MessageBox.Show("Παρακαλώ επιλέξτε κατασκευή", "Επιλογή κατασκευής", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ElseIf Flag = 2 Then
                MessageBox.Show("Please select construction", "Construction selection", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
        ' createflag is cleared whether or not a frame was deleted.
        createflag = False
    End Sub

End Class
