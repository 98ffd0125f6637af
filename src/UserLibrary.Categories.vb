' Handles the category tab of the form: deleting, adding, loading and renaming rows of the
' Category table, plus starting the U-value calculator and quitting. Selecting a category in
' ComboBox4 fills TextBox19 and ComboBox8 and lists its constructions. It also sets createflag, so
' the next click on the add button only clears the fields instead of inserting. Add and load pass
' values as parameters on the shared cmd before calling myConn, while delete and rename build the
' SQL text with doubled single quotes. Flag picks Greek (1) or English (2) messages.
Imports System
Imports System.Data
Imports System.Drawing
Imports System.Windows.Forms
Partial Public Class UserLibrary
    Inherits System.Windows.Forms.Form

#Region "Category"

    ''' <summary>
    ''' Deletes by name, not by ID, so every row whose CatName equals the selected text is removed.
    ''' The three fields are cleared after the call.
    ''' </summary>
    Private Sub Button31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button31.Click
        Dim dataset = New DataSet
        Dim sqlcommand As String

        If ComboBox4.SelectedIndex > -1 Then 'Αν εχει γινει επιλογη
            ' Each single quote is doubled, so a name such as O'Brien ends up as 'O''Brien' inside
            ' the SQL literal.
            sqlcommand = "DELETE  FROM Category where CatName = '" & ComboBox4.Text.Replace("'", "''") & "'"
            myConn(sqlcommand, dataset, 9)
            If Flag = 1 Then
                MsgBox("Η Κατηγορία έχει διαγραφεί")
            ElseIf Flag = 2 Then
                MsgBox("The Category has been deleted")
            End If

            ComboBox4.ResetText()
            ComboBox8.ResetText()
            TextBox19.ResetText()
        Else
            If Flag = 1 Then
                MessageBox.Show("Παρακαλώ επιλέξτε Κατηγορία", "Επιλογή Κατηγορίας", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ElseIf Flag = 2 Then
                MessageBox.Show("Please select Category", "Category selection", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The add button has two modes. Right after a category is loaded, createflag is True, and a
    ''' click only resets the flag and the fields. The next click validates and inserts TextBox19 as
    ''' a new category.
    ''' </summary>
    Private Sub Button32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button32.Click
        Dim dataset As DataSet
        Dim sqlcommand As String, envTypeName As String
        dataset = New DataSet

        Dim sqlcmd As String = "Select * FROM Category  "
        Dim table As String = "Category"

        If createflag = True Then
            createflag = False
        Else
            If validateFields(4) = False Then
                Exit Sub
            End If

            ' The insert stops when CheckIfsame returns False for the typed name against the
            ' Category table.
            If CheckIfsame(dataset, table, TextBox19.Text, sqlcmd, 9, 1) = False Then Exit Sub


            sqlcommand = "insert into Category (CatName,ENVTYPE)values (@CatName,@ENVTYPE)"


            ' Both parameters must be on cmd before myConn is called with the insert text that
            ' names them.
            cmd.Parameters.AddWithValue("@CatName", TextBox19.Text)

            envTypeName = ComboBox8.Text

            ' Greek and English labels map to the same code: Wall 1, Roof 2, Floor 3, Door 4. Any
            ' other text is stored as 0, as the update does.
            If envTypeName = "Τοίχος" Or envTypeName = "Wall" Then
                cmd.Parameters.AddWithValue("@ENVTYPE", 1)
            ElseIf envTypeName = "Οροφή" Or envTypeName = "Roof" Then
                cmd.Parameters.AddWithValue("@ENVTYPE", 2)
            ElseIf envTypeName = "Δάπεδο" Or envTypeName = "Floor" Then
                cmd.Parameters.AddWithValue("@ENVTYPE", 3)
            ElseIf envTypeName = "Πόρτα" Or envTypeName = "Door" Then
                cmd.Parameters.AddWithValue("@ENVTYPE", 4)
            Else
                cmd.Parameters.AddWithValue("@ENVTYPE", 0)
            End If

            myConn(sqlcommand, dataset, 9)
            If Flag = 1 Then
                MessageBox.Show("Έχετε προσθέσει νέα Κατηγορία", "Προσθήκη Κατηγορίας", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ElseIf Flag = 2 Then
                MessageBox.Show("You have added a new Category", "Add Category", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        End If
        ComboBox4.ResetText()
        ComboBox8.ResetText()
        TextBox19.ResetText()
    End Sub

    ''' <summary>
    ''' Loads the chosen category into the fields and lists its constructions in DataGridView1.
    ''' </summary>
    Private Sub ComboBox4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectedIndexChanged
        Dim dataset As New DataSet
        Dim constructions As New DataSet
        Dim envtype As Integer

        ' The parameter is added before myConn so the query can use it. The constructions query
        ' below adds its own @CATEGORY in the same way.
        cmd.Parameters.AddWithValue("@CatName", ComboBox4.Text)
        myConn("SELECT * FROM Category WHERE CatName = @CatName", dataset, 9)
        If dataset.Tables("Category").Rows.Count <> 0 Then
            ' Column 1 is taken as the name and column 2 as the envelope code. Val turns an empty
            ' or non-numeric code into 0, which selects no label. For example, a code of 3 picks
            ' Items(2).
            TextBox19.Text = dataset.Tables("Category").Rows(0)(1).ToString
            envtype = Val(dataset.Tables("Category").Rows(0)(2).ToString)
            ' ComboBox8 lists Wall, Roof, Floor and Door in the current language, so ENVTYPE 1 to 4
            ' picks its label.
            If envtype >= 1 And envtype <= 4 Then ComboBox8.Text = ComboBox8.Items(envtype - 1)
        End If

        cmd.Parameters.AddWithValue("@CATEGORY", ComboBox4.Text)
        myConn("SELECT CONSTRUCTION, U_VALUE FROM AllConstructionsbyCategory_User WHERE CATEGORY = @CATEGORY", constructions, 1)
        DataGridView1.DataSource = constructions.Tables("AllConstructionsbyCategory_User")

        ' Marks the form as showing an existing category, so the next add click clears the fields
        ' rather than inserting.
        createflag = True
    End Sub

    ''' <summary>
    ''' The rename button maps the label to a code and finds the row ID by the old name in
    ''' ComboBox4. It then writes the new name from TextBox19 and the code to that row.
    ''' </summary>
    Private Sub Button29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button29.Click
        Dim envType As Integer, id As String, envTypeName As String

        If validateFields(4) = False Then Exit Sub

        envTypeName = ComboBox8.Text

        ' Any other label leaves envType at 0, which is written as ENVTYPE.
        If envTypeName = "Τοίχος" Or envTypeName = "Wall" Then
            envType = 1
        ElseIf envTypeName = "Οροφή" Or envTypeName = "Roof" Then
            envType = 2
        ElseIf envTypeName = "Δάπεδο" Or envTypeName = "Floor" Then
            envType = 3
        ElseIf envTypeName = "Πόρτα" Or envTypeName = "Door" Then
            envType = 4
        End If

        ' The row is found by its current name before the rename. With no such row nothing is
        ' written.
        id = returnID("SELECT ID FROM category WHERE catname = '" & ComboBox4.Text.Replace("'", "''") & "'", 9, "category")
        If id = "" Then
            If Flag = 1 Then
                MessageBox.Show("Παρακαλώ επιλέξτε Κατηγορία", "Επιλογή Κατηγορίας", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ElseIf Flag = 2 Then
                MessageBox.Show("Please select Category", "Category selection", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            Exit Sub
        End If

        ' The new name is quote-doubled like the lookup name. Because the row is matched by the ID
        ' just found, only that row changes.
        Dim sqlcommand As String = "UPDATE category SET Catname = '" & TextBox19.Text.Replace("'", "''") & "', ENVTYPE = " & envType & " WHERE  category.ID = " & CInt(id) & ""
        myConn(sqlcommand, datasetsearch, 9)

        Call UpdateMessage(ComboBox4, TextBox19)

    End Sub



    ''' <summary>
    ''' Runs the same handler as Button23, so Button28, Button23, Button24 and Button25 all start
    ''' the calculator.
    ''' </summary>
    Private Sub Button28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button28.Click
        Call Button23_Click(sender, e)

    End Sub

    ''' <summary>
    ''' Starts the U-value calculator, a separate program in the program's folder.
    ''' </summary>
    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click, Button24.Click, Button25.Click
        ' The file name is appended directly, so App_Path() has to return the folder with its
        ' trailing separator.
        Process.Start(App_Path() & "UValueCalculator.exe")
    End Sub

    ''' <summary>
    ''' End stops the whole program at once, without closing forms in the usual way.
    ''' </summary>
    Private Sub Button30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button30.Click
        End
    End Sub


#End Region


End Class
