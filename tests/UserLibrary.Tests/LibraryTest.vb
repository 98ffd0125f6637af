<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test starts from a fresh copy of the shipped user library and new windows, the main one
''' with Flag 0 so that no message box waits for a click.
''' </summary>
Public MustInherit Class LibraryTest
    Implements IDisposable

    Protected ReadOnly Folder As String = AppDomain.CurrentDomain.BaseDirectory
    Protected ReadOnly LibraryFile As String = Path.Combine(Folder, "iNCT", "ncmUserLib.mdb")
    Protected ReadOnly TempDir As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())
    Protected ReadOnly Form As Global.UserLibrary.UserLibrary

    Protected Sub New()
        If Not File.Exists(LibraryFile & ".orig") Then File.Copy(LibraryFile, LibraryFile & ".orig")
        File.Copy(LibraryFile & ".orig", LibraryFile, True)
        Directory.CreateDirectory(TempDir)
        Form = Global.UserLibrary.My.MyProject.Forms.UserLibrary
        Form.Flag = 0
    End Sub

    Protected ReadOnly Property ImportWindow As Global.UserLibrary.nctform
        Get
            Return Global.UserLibrary.My.MyProject.Forms.nctform
        End Get
    End Property

    ' Raises a control's event, so that the handlers that the form joins to it run.
    Protected Shared Sub Raise(ByVal control As Control, ByVal eventName As String)
        GetType(Control).GetMethod("On" & eventName, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(control, {EventArgs.Empty})
    End Sub

    ' Raises the event under the Greek culture, whose decimal separator is the comma.
    Protected Shared Sub RaiseInGreek(ByVal control As Control, ByVal eventName As String)
        Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("el-GR")
        Try
            Raise(control, eventName)
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    Protected Shared Sub Pick(ByVal combo As ComboBox, ByVal item As String)
        Raise(combo, "MouseHover")
        combo.SelectedIndex = combo.Items.IndexOf(item)
    End Sub

    Protected Shared Sub Execute(ByVal file As String, ByVal sql As String)
        Using connection As New SqliteConnection("Data Source=" & file)
            connection.Open()
            Using command As New SqliteCommand(sql, connection)
                command.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ' The library's rows, each as its values joined by "|".
    Protected Function Rows(ByVal sql As String) As String()
        Dim table As New DataTable
        Using adapter As New SqliteDataAdapter(sql, "Data Source=" & LibraryFile)
            adapter.Fill(table)
        End Using
        Return table.Rows.Cast(Of DataRow).Select(Function(row) String.Join("|", row.ItemArray)).ToArray()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Global.UserLibrary.My.MyProject.Forms.nctform = Nothing
        Global.UserLibrary.My.MyProject.Forms.UserLibrary = Nothing
        Directory.Delete(TempDir, True)
    End Sub
End Class
