''' <summary>
''' Clicking Button17 switches both windows to English and sets Flag to 2, and Button16 switches
''' back to Greek with Flag 1. Each switch relabels tabs, labels and buttons, and refills the type
''' lists with that language's items.
''' </summary>
Public Class LanguageTests
    Inherits LibraryTest

    <Fact>
    Public Sub FlagButtonsRelabelFromFormItemsAndRefillTheLists()
        Raise(Form.Button17, "Click")
        Assert.Equal(2, Form.Flag)
        Assert.Equal("Constructions", Form.TabControl1.TabPages(0).Text)
        Assert.Equal("Categories", Form.TabControl1.TabPages(5).Text)
        Assert.Equal("Select a library file to import", Form.Label31.Text)
        Assert.Equal("Import data from an NCT file", Form.Button13.Text)
        Assert.Equal("Glazings", ImportWindow.Label2.Text)
        Assert.Equal({"Wall", "Roof", "Floor", "Door"}, Form.ComboBox2.Items.Cast(Of String)())

        Raise(Form.Button16, "Click")
        Assert.Equal(1, Form.Flag)
        ' Flag goes back to 0 so that no later step waits on a message box.
        Form.Flag = 0
        Assert.Equal("Κατασκευές", Form.TabControl1.TabPages(0).Text)
        Assert.Equal("Επιλογή αρχείου βιβλιοθήκης για εισαγωγή", Form.Label31.Text)
        Assert.Equal("Κατασκευές", ImportWindow.Label3.Text)
        Assert.Equal({"Τοίχος", "Οροφή", "Δάπεδο", "Πόρτα"}, Form.ComboBox8.Items.Cast(Of String)())
    End Sub
End Class
