' Loads query results from Jet OLE DB sources into named tables of a caller's DataSet. Before
' calling myConn, callers set importflag to pick the source: the user library in the program's
' iNCT folder, the project working copy in strto, the file typed in TextBox11, or the folder of
' the first file in ListBox1 read as headerless delimited text. Once its Try block starts, myConn
' sets importflag back to 0, so any other source must be chosen again before each query. ShowError
' reports failures in the language chosen by Flag, and getFileName cuts a path down to its last
' segment.
Imports System.Data.OleDb
Partial Public Class UserLibrary

    Inherits System.Windows.Forms.Form

#Region " myConn "

    ' Picks the source of the next myConn call: 0 the user library, 1 the working copy strto of a
    ' project file, 2 the library file in TextBox11, 3 the folder of the text files in ListBox1.
    Public importflag As Integer
    ' The working copy of the project file being imported, in the program's iNCT folder.
    Public strto As String
    Public rowscount As Integer

    ''' <summary>
    ''' The program's folder, ending in a backslash.
    ''' </summary>
    Public Function App_Path() As String
        ' Trailing slashes are trimmed before one backslash is added, so the result has exactly
        ' one whether or not BaseDirectory ended with one, e.g. "C:\App\" becomes "C:\App" and
        ' then "C:\App\".
        Return AppDomain.CurrentDomain.BaseDirectory.TrimEnd("\"c, "/"c) & "\"
    End Function

    ''' <summary>
    ''' Runs Sqlcomm against the source chosen by importflag and fills one named table of dataset.
    ''' Returns False when the statement failed.
    ''' </summary>
    Public Function myConn(ByVal Sqlcomm As String, ByVal dataset As DataSet, ByVal result As Integer) As Boolean

        ' This default is kept for importflag 0 and for any value other than 1, 2 or 3.
        Dim strConnection As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path() & "iNCT\ncmUserLib.mdb"

        Select Case importflag
            Case 1
                strConnection = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strto

            Case 2
                strConnection = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & TextBox11.Text

            Case 3
                'set the folder path for the files
                Dim folder As String = ListBox1.Items(0).ToString.Substring(0, ListBox1.Items(0).ToString.LastIndexOf("\"))
                ' The Text driver treats the folder as the database and each file in it as a
                ' table. HDR=No makes the first line data, not column names. For "C:\data\a.txt"
                ' the folder is "C:\data". An empty ListBox1, or an item with no backslash, raises
                ' an error here, before the Try, so it reaches the caller instead of ShowError.
                strConnection = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & folder & ";Extended Properties=""Text;HDR=No;FMT=Delimited"""

        End Select

        Dim objConn As New OleDbConnection(strConnection)
        Dim objCmd As New OleDbDataAdapter
        ' A failure is shown, the connection closed and the parameters dropped, and False goes
        ' back to the caller.
        Try
            ' Clear empties the rows of every table in the dataset. Text imports skip it, so rows
            ' from earlier files stay and new files add to them.
            If Not importflag = 3 Then
                dataset.Clear()
            End If
            ' The reset comes before the statement runs, so it holds even when the fill fails.
            importflag = 0
            ' cmd is reused as the adapter's select command and is disposed at the end of every
            ' call.
            cmd.CommandText = Sqlcomm
            objCmd.SelectCommand = cmd
            objCmd.SelectCommand.Connection = objConn

            ' A newly created connection is closed, so this branch is always taken.
            If objConn.State = ConnectionState.Closed Then
                objConn.Open()
                ' result picks the target table. A value outside 1 to 9 opens the connection,
                ' fills nothing and still returns True.
                Select Case result
                    Case 1
                        ' Fill creates the named table if it does not exist, then appends the
                        ' rows.
                        objCmd.Fill(dataset, "AllConstructionsbyCategory_User")

                    Case 2
                        objCmd.Fill(dataset, "AllFrames_User")

                    Case 3
                        objCmd.Fill(dataset, "AllGlazingsbyCategory_User")

                    Case 4
                        objCmd.Fill(dataset, "FormItems")

                    Case 5
                        objCmd.Fill(dataset, "Description")

                    Case 6
                        objCmd.Fill(dataset, "CONSTRUCTION")

                    Case 7

                        objCmd.Fill(dataset, "GLASS")

                    Case 8
                        objCmd.Fill(dataset, "TextFile")

                    Case 9
                        objCmd.Fill(dataset, "Category")

                End Select

            End If
            cmd.Dispose()
            objConn.Close()
            objConn = Nothing
            objCmd = Nothing
            Return True
        Catch e As Exception
            ' This Close also works if the failure happened before Open, because closing an
            ' unopened connection does nothing.
            cmd.Dispose()
            objConn.Close()
            ShowError(e)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Shows the error in the language that Flag picks.
    ''' </summary>
    Public Sub ShowError(ByVal e As Exception)
        ' Flag 1 shows the message with a Greek prefix and Flag 2 with an English one. Any other
        ' value shows nothing, while myConn still returns False.
        If Flag = 1 Then
            MsgBox("Σφάλμα: " & e.Message)
        ElseIf Flag = 2 Then
            MsgBox("Error: " & e.Message)
        End If
    End Sub

#End Region

#Region "getFileName"
    ''' <summary>
    ''' szPath has no type, so Split is late-bound. "C:\data\a.txt" gives "a.txt", a path with no
    ''' backslash comes back whole, and a trailing backslash gives an empty string.
    ''' </summary>
    Function getFileName(ByVal szPath) As String

        'separate the path into file name parts based on backslash
        Dim parts() As String
        parts = szPath.Split("\"c)

        'return just the file name
        Return parts(parts.Length - 1)

    End Function
#End Region


#Region " Controls "
    ''' <summary>
    ''' WithEvents lets handlers declared with Handles clauses attach to these controls. myConn
    ''' reads TextBox11 and ListBox1 to build its text and file connections.
    ''' </summary>
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents Button25 As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Public WithEvents Button26 As System.Windows.Forms.Button
    Public WithEvents TextBox17 As System.Windows.Forms.TextBox
    Public WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Button27 As System.Windows.Forms.Button
    Public WithEvents Button22 As System.Windows.Forms.Button
    Public WithEvents TextBox16 As System.Windows.Forms.TextBox
    Public WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    Friend WithEvents Button28 As System.Windows.Forms.Button
    Friend WithEvents Button29 As System.Windows.Forms.Button
    Friend WithEvents Button30 As System.Windows.Forms.Button
    Friend WithEvents TabControl5 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage10 As System.Windows.Forms.TabPage
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Button31 As System.Windows.Forms.Button
    Friend WithEvents Button32 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents ComboBox8 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
#End Region

End Class
