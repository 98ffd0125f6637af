''' <summary>
''' Drives the category editor through its form controls. Two categories are added and a
''' construction is saved under one. Choosing each category must refill the name and envelope boxes
''' and list only that category's constructions. A rename and a delete are then checked against the
''' Category table.
''' </summary>
Public Class CategoryTests
    Inherits LibraryTest

    Private Sub AddCategory(ByVal name As String, ByVal envelope As String)
        Form.TextBox19.Text = name
        Form.ComboBox8.Text = envelope
        Raise(Form.Button32, "Click")
    End Sub

    <Fact>
    Public Sub CategoriesAddChooseUpdateDelete()
        AddCategory("Outer walls", "Τοίχος")
        AddCategory("Roofs", "Οροφή")
        Form.TextBox1.Text = "Brick"
        Form.ComboBox2.Text = "Τοίχος"
        Form.TextBox4.Text = "0.5"
        Form.TextBox2.Text = "100"
        Form.ComboBox3.Text = "Outer walls"
        Raise(Form.Button2, "Click")

        Pick(Form.ComboBox4, "Roofs")
        Assert.Equal({"Roofs", "Οροφή"}, {Form.TextBox19.Text, Form.ComboBox8.Text})
        Assert.Equal(0, Form.DataGridView1.Rows.Count)
        Pick(Form.ComboBox4, "Outer walls")
        Assert.Equal({"Outer walls", "Τοίχος"}, {Form.TextBox19.Text, Form.ComboBox8.Text})
        Assert.Equal("Brick", Form.DataGridView1.Rows.Cast(Of DataGridViewRow).Single().Cells(0).Value)

        Form.TextBox19.Text = "External walls"
        Raise(Form.Button29, "Click")
        ' Renaming with a category name that matches none must leave every row as it was, as the
        ' final assertion shows.
        Form.ComboBox4.Text = "No such category"
        Raise(Form.Button29, "Click")
        Pick(Form.ComboBox4, "Roofs")
        Raise(Form.Button31, "Click")
        Assert.Equal({"External walls|1"}, Rows("SELECT CatName, ENVTYPE FROM Category"))
    End Sub
End Class
