''' <summary>
''' Checks the import window, which lists constructions and glazings from a project file or another
''' library and copies the ticked rows into the user library; results are compared as pipe-joined
''' table rows. The last test instead gathers listed CSV files into an XML file.
''' </summary>
Public Class ImportTests
    Inherits LibraryTest

    ''' <summary>
    ''' Ticks the Selection column of the constructions grid and the Selection1 column of the
    ''' glazings grid before clicking Button1, so every listed row is imported.
    ''' </summary>
    Private Sub TickAllRowsAndImport()
        For Each row As DataGridViewRow In ImportWindow.DataGridView1.Rows
            row.Cells("Selection").Value = True
        Next
        For Each row As DataGridViewRow In ImportWindow.DataGridView2.Rows
            row.Cells("Selection1").Value = True
        Next
        Raise(ImportWindow.Button1, "Click")
    End Sub

    <Fact>
    Public Sub ImportFromProjectFileAddsTickedRowsOnceSkipsUnreadableOnesAndClosingDeletesTheCopy()
        Dim project As String = Path.Combine(TempDir, "house.nct")
        ' Door has no U-value, Slab has envelope type 7 and the glazing Odd has the coating
        ' Mirrored; only Brick wall and Double clear reach the library.
        Execute(project, "CREATE TABLE CONSTRUCTION (NAME TEXT, U_VALUE DOUBLE, TYPE_ENV INTEGER, CM DOUBLE, METAL_CLADDING BIT, CATEGORY TEXT);" &
                "CREATE TABLE GLASS (NAME TEXT, CATEGORY TEXT, U_VALUE DOUBLE, TOT_SOL_TRANS DOUBLE, LIG_SOL_TRANS DOUBLE, DIR_SOL_TRANS DOUBLE, COATING TEXT);" &
                "INSERT INTO CONSTRUCTION VALUES ('Brick wall', 0.45, 1, 120, 1, 'Imported walls'), ('Slab', 0.3, 7, 200, 0, 'Floors'), ('Door', NULL, 4, 50, 0, 'Doors');" &
                "INSERT INTO GLASS VALUES ('Double clear', 'DOUBLE', 2.8, 0.72, 0.8, 0.7, 'Uncoated, clear'), ('Odd', 'DOUBLE', 2.8, 0.72, 0.8, 0.7, 'Mirrored');")
        Form.TextBox10.Text = project
        Raise(Form.Button13, "Click")
        Assert.Equal(3, ImportWindow.DataGridView1.Rows.Count)
        TickAllRowsAndImport()
        ' A second import of the same ticked rows must add nothing, so each table still holds one
        ' row.
        TickAllRowsAndImport()

        Assert.Equal({"1|Imported walls|Brick wall||0.45|1|120|120|True"}, Rows("SELECT * FROM AllConstructionsbyCategory_User"))
        Assert.Equal({"1|Double clear||2.8|0.72|0.8|0.7||Uncoated, clear|1"}, Rows("SELECT * FROM AllGlazingsbyCategory_User"))
        ' Each imported item gets a Description row with empty text pointing at its id.
        Assert.Equal({"|1|", "||1"}, Rows("SELECT Description, ConsdtructionID, GlassID FROM Description"))
        Assert.Equal({"Imported walls|1"}, Rows("SELECT CatName, ENVTYPE FROM Category"))

        ' The project is read through a working copy whose path the form keeps; closing the import
        ' window must delete it.
        Dim workingCopy As String = Form.strto
        Assert.True(File.Exists(workingCopy))
        ImportWindow.Close()
        Assert.False(File.Exists(workingCopy))
    End Sub

    <Fact>
    Public Sub ImportFromAnotherLibraryAddsTickedRows()
        Dim other As String = Path.Combine(TempDir, "other.mdb")
        File.Copy(LibraryFile, other)
        Execute(other, "INSERT INTO AllConstructionsbyCategory_User (CATEGORY, CONSTRUCTION, U_VALUE, [TYPE-ENV], CM1, CM2, [METAL-CLADDING]) VALUES ('Roofs', 'Tiled roof', 0.25, 2, 50, 50, 0);" &
                "INSERT INTO AllGlazingsbyCategory_User (GLAZING, U_VALUE, TOT_SOL_TRANS, LIG_SOL_TRANS, DIR_SOL_TRANS, CATEGORY, COATING, COATING_ID) VALUES ('Triple', 0.9, 0.5, 0.6, 0.4, 'TRIPLE', 'Σκιασμένο', 2);")
        Form.TextBox11.Text = other
        Raise(Form.Button14, "Click")
        TickAllRowsAndImport()

        Assert.Equal({"Tiled roof|0.25|2|Roofs|False"}, Rows("SELECT CONSTRUCTION, U_VALUE, [TYPE-ENV], CATEGORY, [METAL-CLADDING] FROM AllConstructionsbyCategory_User"))
        ' The source coating text is not kept: with coating id 2, the imported row reads Tinted.
        Assert.Equal({"Triple|0.9|0.4|Tinted|2"}, Rows("SELECT GLAZING, U_VALUE, DIR_SOL_TRANS, COATING, COATING_ID FROM AllGlazingsbyCategory_User"))
        Assert.Equal({"Roofs|2"}, Rows("SELECT CatName, ENVTYPE FROM Category"))
    End Sub

    <Fact>
    Public Sub CreateXmlGathersTheRowsOfTheListedCsvFiles()
        File.WriteAllText(Path.Combine(TempDir, "house_dr.csv"), "a,1" & vbLf & "b,2" & vbLf)
        File.WriteAllText(Path.Combine(TempDir, "house_epc.csv"), "c,3,x" & vbLf)
        For Each name In {"house_dr.csv", "house_epc.csv", "house.inp"}
            Form.ListBox1.Items.Add(TempDir & "\" & name)
        Next
        Form.TextBox16.Text = Path.Combine(TempDir, "house.nct")
        Raise(Form.Button21, "Click")

        Dim xml As New DataSet
        xml.ReadXml(Path.Combine(TempDir, "house.xml"))
        ' Only the two CSV files contribute rows, and rows from the two-field file end with an
        ' empty third field.
        Assert.Equal({"a|1|", "b|2|", "c|3|x"}, xml.Tables("TextFile").Rows.Cast(Of DataRow).Select(Function(row) String.Join("|", row.ItemArray)))
    End Sub
End Class
