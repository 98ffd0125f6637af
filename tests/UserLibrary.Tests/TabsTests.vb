''' <summary>
''' Drives the Constructions, Glazings and Frames tabs through add, list, load, update and delete,
''' then reads the library with SQL to check what was stored. The helpers fill one tab's fields and
''' click its add button. Hovering over a name list refills it, and selecting a name loads that
''' record into the fields. Updates run under the Greek culture so that comma decimals are parsed,
''' and an update naming a record not in the list must leave the tables unchanged.
''' </summary>
Public Class TabsTests
    Inherits LibraryTest

    ''' <summary>
    ''' An empty name lets the refusal test reuse this helper.
    ''' </summary>
    Private Sub AddConstruction(ByVal name As String, ByVal description As String)
        Form.TextBox1.Text = name
        Form.ComboBox2.Text = "Τοίχος"
        Form.TextBox4.Text = "0.5"
        Form.TextBox2.Text = "100"
        Form.ComboBox3.Text = "Walls"
        Form.TextBox3.Text = description
        Form.CheckBox1.Checked = True
        Raise(Form.Button2, "Click")
    End Sub

    Private Sub AddGlazing(ByVal name As String, ByVal glassType As String)
        Form.TextBox8.Text = name
        Form.ComboBox7.Text = glassType
        Form.ComboBox6.Text = "Καθαρό"
        Form.TextBox5.Text = "2.8"
        Form.TextBox7.Text = "0.7"
        Form.TextBox9.Text = "0.8"
        Form.TextBox6.Text = name & " text"
        Raise(Form.Button6, "Click")
    End Sub

    Private Sub AddFrame(ByVal name As String)
        Form.TextBox14.Text = name
        Form.ComboBox13.Text = "PVC"
        Form.TextBox12.Text = "1.5"
        Form.TextBox13.Text = name & " text"
        Raise(Form.Button12, "Click")
    End Sub

    <Fact>
    Public Sub ConstructionsAddListLoadUpdateDelete()
        AddConstruction("Wall A", "first")
        AddConstruction("Wall B", "second")
        ' Hovering refills the list from the library, which shows both new rows in the order they
        ' were added.
        Raise(Form.ComboBox1, "MouseHover")
        Assert.Equal({"Wall A", "Wall B"}, Form.ComboBox1.Items.Cast(Of String)())

        Form.ComboBox1.SelectedIndex = 0
        Assert.Equal({"Wall A", "Walls", "0.5", "100", "first", "True"}, {Form.TextBox1.Text, Form.ComboBox3.Text, Form.TextBox4.Text, Form.TextBox2.Text, Form.TextBox3.Text, Form.CheckBox1.Checked.ToString})
        Form.TextBox1.Text = "Wall A2"
        Form.ComboBox2.Text = "Οροφή"
        ' A comma decimal, read under the Greek culture in the next step, is stored as 0.7.
        Form.TextBox4.Text = "0,7"
        Form.TextBox3.Text = "changed"
        Form.CheckBox1.Checked = False
        RaiseInGreek(Form.Button1, "Click")
        Form.ComboBox1.Text = "No such wall"
        RaiseInGreek(Form.Button1, "Click")

        Pick(Form.ComboBox1, "Wall B")
        Raise(Form.Button3, "Click")
        ' Only Wall A2 remains, still with ID 1 after its rename, so the update kept the row and
        ' Button3 deleted Wall B.
        Assert.Equal({"1|Walls|Wall A2||0.7|2|100|100|False"}, Rows("SELECT * FROM AllConstructionsbyCategory_User"))
        ' Wall B's description was deleted with it, leaving one row tied to construction 1.
        Assert.Equal({"changed|1"}, Rows("SELECT Description, ConsdtructionID FROM Description"))
    End Sub

    <Fact>
    Public Sub GlazingsAddListLoadUpdateDelete()
        AddGlazing("Glass A", "Διπλό")
        AddGlazing("Glass B", "Τριπλό")
        ' Names are picked with Flag 1, then Flag returns to 0 so that the update and delete
        ' clicks meet no message box.
        Form.Flag = 1
        Pick(Form.ComboBox5, "Glass A")
        Form.Flag = 0
        Assert.Equal({"Glass A", "2.8", "0.7", "0.8", "Glass A text", "Καθαρό", "Διπλό"}, {Form.TextBox8.Text, Form.TextBox5.Text, Form.TextBox7.Text, Form.TextBox9.Text, Form.TextBox6.Text, Form.ComboBox6.Text, Form.ComboBox7.Text})
        Form.TextBox8.Text = "Glass A2"
        Form.TextBox5.Text = "1,9"
        Form.TextBox7.Text = "0,7"
        Form.TextBox9.Text = "0,8"
        Form.ComboBox6.Text = "Ανάκλαση"
        Form.TextBox6.Text = "changed"
        RaiseInGreek(Form.Button7, "Click")
        Form.ComboBox5.Text = "No such glass"
        RaiseInGreek(Form.Button7, "Click")

        Form.Flag = 1
        Pick(Form.ComboBox5, "Glass B")
        ' Each pick reloads that record's glass type, so switching between names shows the value
        ' is not left over from the last one.
        Assert.Equal("Τριπλό", Form.ComboBox7.Text)
        Pick(Form.ComboBox5, "Glass A2")
        Assert.Equal("Διπλό", Form.ComboBox7.Text)
        Pick(Form.ComboBox5, "Glass B")
        Form.Flag = 0
        Raise(Form.Button5, "Click")
        Assert.Equal({"1|Glass A2||1.9|0.7|0.8|1|Διπλό|Ανάκλαση|3"}, Rows("SELECT * FROM AllGlazingsbyCategory_User"))
        Assert.Equal({"changed|1"}, Rows("SELECT Description, GlassID FROM Description"))
    End Sub

    <Fact>
    Public Sub FramesAddListLoadUpdateDelete()
        AddFrame("Frame A")
        AddFrame("Frame B")
        Pick(Form.ComboBox14, "Frame A")
        Assert.Equal({"Frame A", "1.5", "PVC", "Frame A text"}, {Form.TextBox14.Text, Form.TextBox12.Text, Form.ComboBox13.Text, Form.TextBox13.Text})
        Form.TextBox14.Text = "Frame A2"
        Form.ComboBox13.Text = "Ατσάλι"
        Form.TextBox12.Text = "1,25"
        Form.TextBox13.Text = "changed"
        RaiseInGreek(Form.Button10, "Click")
        Form.ComboBox14.Text = "No such frame"
        ' Unlike the other tabs, the unmatched update here runs under the current culture.
        Raise(Form.Button10, "Click")

        Pick(Form.ComboBox14, "Frame B")
        Raise(Form.Button11, "Click")
        ' The value 1,25 entered under the Greek culture is stored as 1.25.
        Assert.Equal({"1|Frame A2|1.25|Ατσάλι|3"}, Rows("SELECT * FROM AllFrames_User"))
        Assert.Equal({"changed|1"}, Rows("SELECT Description, FrameID FROM Description"))
    End Sub

    <Fact>
    Public Sub EmptyRequiredFieldsAreRefused()
        ' Each add below either lacks one required input or has text where a number is expected:
        ' an empty name, "half", a "- Select -" placeholder, "high", and then "1.5 W" with a unit.
        AddConstruction("", "no name")
        Form.TextBox1.Text = "Wall C"
        Form.TextBox4.Text = "half"
        Raise(Form.Button2, "Click")
        Form.ComboBox7.Text = "- Select -"
        Form.TextBox8.Text = "Glass C"
        Raise(Form.Button6, "Click")
        Form.ComboBox7.Text = "Διπλό"
        Form.ComboBox6.Text = "Καθαρό"
        Form.TextBox5.Text = "2.8"
        Form.TextBox7.Text = "high"
        Form.TextBox9.Text = "0.8"
        Raise(Form.Button6, "Click")
        Form.ComboBox13.Text = "- Select -"
        Form.TextBox14.Text = "Frame C"
        Raise(Form.Button12, "Click")
        Form.ComboBox13.Text = "PVC"
        Form.TextBox12.Text = "1.5 W"
        Raise(Form.Button12, "Click")
        ' None of the four tables may hold a row, so every one of those adds was refused.
        Assert.Empty(Rows("SELECT ID FROM AllConstructionsbyCategory_User UNION SELECT ID FROM AllGlazingsbyCategory_User UNION SELECT ID FROM AllFrames_User UNION SELECT ID FROM Description"))
    End Sub
End Class
