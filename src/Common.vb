' Keeps the application's data in one module-level DataSet that is saved as an XML file.
' LoadTables defines the table schemas, makes sure the data folder exists, loads any saved file,
' seeds one key row when its table is empty, then calls RefreshStore. RefreshStore stamps that key
' row with today's date, writes the DataSet out, rereads the text and shortens some marked blocks
' before saving it again. UseSharedFolder and FileBaseName must be set before LoadTables, which
' sets the FilePath that RefreshStore needs.
Imports System.Text.RegularExpressions

Module DataStore
    ''' <summary>
    ''' LoadTables adds its tables here, so a second call would add duplicate table names and the
    ''' DataSet throws.
    ''' </summary>
    Public Database As New DataSet
    Public Cache As New TableStore
    ''' <summary>
    ''' False selects the machine-wide common application data folder in GetDataFolder; True selects
    ''' the current user's roaming application data folder.
    ''' </summary>
    Public UseSharedFolder As Boolean
    ''' <summary>
    ''' Must be assigned before LoadTables joins it into FilePath.
    ''' </summary>
    Public FileBaseName As String
    ''' <summary>
    ''' Set by LoadTables; RefreshStore reads and writes this path, so it must not run first.
    ''' </summary>
    Public FilePath As String
    Public StoredText As String
    Public StoredValue As String

    ''' <summary>
    ''' Returns 0 for Nothing, DBNull, an empty string or anything CInt cannot convert, so callers
    ''' never get an exception. Otherwise CInt rounds to the nearest integer with ties to even:
    ''' "2.5" gives 2 and "3.7" gives 4.
    ''' </summary>
    Public Function ConvertToInt(ByVal Value As Object) As Integer
        Dim Result As Integer = 0
        Try
            If TypeOf Value Is String AndAlso Value = "" Then Result = 0 : Return Result
            If (Value Is Nothing) Or (Value Is DBNull.Value) Then Result = 0 : Return Result
            If Not (Value Is Nothing) And Not ((Value Is DBNull.Value)) Then Result = CInt(Value) : Return Result
        Catch ex As Exception
            Result = 0
        End Try
        Return Result
    End Function

    ''' <summary>
    ''' Nothing and DBNull become String.Empty; anything else goes through CStr, so 5 becomes "5",
    ''' and a failed conversion also yields String.Empty.
    ''' </summary>
    Public Function ConvertToString(ByVal Value As Object) As String
        Dim Result As String = String.Empty
        Try
            If Not (Value Is Nothing) And Not ((Value Is DBNull.Value)) Then Result = CStr(Value) : Return Result
            If (Value Is Nothing) Or (Value Is DBNull.Value) Then Result = String.Empty : Return Result
        Catch ex As Exception
            Result = String.Empty
        End Try
        Return Result
    End Function

    ''' <summary>
    ''' Joins a system special folder and a fixed subfolder name; the result has no trailing
    ''' separator.
    ''' </summary>
    Public Function GetDataFolder() As String
        If Not UseSharedFolder Then
            GetDataFolder = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\론逰偷몷쮹꺻볽覾響讁段辿啁덃䔅踇탉퐋徍㬏"
        Else
            GetDataFolder = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\론逰偷몷쮹꺻"
        End If
    End Function

    Public Sub LoadTables()
        Dim Table As DataTable
        Table = New DataTable
        Table.TableName = "햑ቓ骕鯗钙貛檝眴䒆"
        Table.Columns.Add("ڎڈڐڎ", System.Type.GetType("耀"))
        Table.Columns.Add("ڏڇڙڏ", System.Type.GetType("耀"))
        Table.Columns.Add("ڑڙڛڞ", System.Type.GetType("耀"))
        Table.Columns.Add("ڎڈڐڍ", System.Type.GetType("린"))
        Table.Columns.Add("ڎڋڍڍ", System.Type.GetType("뤞"))
        Table.Columns.Add("ڎڍڍڄ", System.Type.GetType("린"))
        Table.Columns.Add("ڎڈڐڄ", System.Type.GetType("린"))
        Table.Columns.Add("ڙڍڔڙڋڌ", System.Type.GetType("耀"))
        Table.Columns.Add("ڑڈڍڋڍ", System.Type.GetType("린"))
        Table.Columns.Add("ڎڙڔڌ", System.Type.GetType("䒇ᶉ"))
        Table.Columns.Add("ڎڙڔڊ", System.Type.GetType("䒇ᶉ"))
        Table.Columns.Add("ڎډڏڌ", System.Type.GetType("耀"))
        Table.Columns.Add("چڙڙڙ", System.Type.GetType("耀"))

        Database.Tables.Add(Table)

        Table = New DataTable
        Table.TableName = "ؽ灹敷瑢"
        Table.Columns.Add("نطحةة", System.Type.GetType("린"))
        Table.Columns.Add("ڎڈڐڎ", System.Type.GetType("耀"))
        Table.Columns.Add("ڑڇڙڏ", System.Type.GetType("耀"))
        Table.Columns.Add("ڛڇڙڇڐ", System.Type.GetType("䒇ᶉ"))
        Table.Columns.Add("ڊڌڔڙڋڌ", System.Type.GetType("린"))
        Table.Columns.Add("ڙڎڌڐ", System.Type.GetType("耀"))
        Table.Columns.Add("ڛڇڏڎڏڙچڊڈڛ", System.Type.GetType("린"))
        Table.Columns.Add("الجلة", System.Type.GetType("린"))
        Table.Columns.Add("ٻ", System.Type.GetType("린"))
        Table.Columns.Add("ڎڋڍڍ", System.Type.GetType("뤞"))
        Table.Columns.Add("ڐڌڎڌڍڙ", System.Type.GetType("린"))
        Table.Columns.Add("طة", System.Type.GetType("린"))
        Table.Columns.Add("尖梩ὒ⤴", System.Type.GetType("린"))
        Table.Columns.Add("ܾ", System.Type.GetType("耀"))

        Database.Tables.Add(Table)

        Table = New DataTable
        Table.TableName = "尖梩ὒ⤴㔶᜸㤶ٲ扸ز扸ٲ檹㤶᜸ᘺ尖"
        Table.Columns.Add("ؿٳ", System.Type.GetType("耀"))
        Table.Columns.Add("ڑڙڛڞ", System.Type.GetType("耀"))
        Database.Tables.Add(Table)

        Table = New DataTable
        Table.TableName = "ፘ牚硌㤝渷䈉僋蔍恏ἑ㈓僕㬗☙΋ᨛؓㄾ籀薂"
        Table.Columns.Add("ڎڈڐڎ", System.Type.GetType("耀"))
        Table.Columns.Add("ؿٳ", System.Type.GetType("耀"))
        Database.Tables.Add(Table)

        Table = New DataTable
        Table.TableName = "tblMessages"
        Table.Columns.Add("MsgID", System.Type.GetType("System.Int32")).AutoIncrement = True
        Table.Columns.Add("Description", System.Type.GetType("System.String"))
        Table.Columns.Add("Type", System.Type.GetType("System.String"))
        Database.Tables.Add(Table)

        Table = New DataTable
        Table.TableName = "tblNotInCOllMDG_DCS"
        Table.Columns.Add("MsgID", System.Type.GetType("System.Int32"))
        Table.Columns.Add("TimeInsert", System.Type.GetType("System.DateTime"))
        Table.Columns.Add("FirstLine", System.Type.GetType("System.String"))
        Table.Columns.Add("StageNo", System.Type.GetType("System.Int32"))
        Table.Columns.Add("LinkMasterID", System.Type.GetType("System.Int32"))
        Table.Columns.Add("LinkLevel", System.Type.GetType("System.Int32"))
        Table.Columns.Add("OKRequest", System.Type.GetType("System.String"))
        Table.Columns.Add("ProcTime", System.Type.GetType("System.Int32"))
        Table.Columns.Add("UserOrProc", System.Type.GetType("System.String"))
        Table.Columns.Add("LinkName", System.Type.GetType("System.String"))
        Table.Columns.Add("LinkSum", System.Type.GetType("System.String"))
        Table.Columns.Add("LinkType", System.Type.GetType("System.String"))
        Table.Columns.Add("LinkInfo", System.Type.GetType("System.String"))
        Database.Tables.Add(Table)

        Database.DataSetName = "睼"

        If Not System.IO.Directory.Exists(GetDataFolder()) Then
            ' CreateDirectory also creates any missing parent folders.
            System.IO.Directory.CreateDirectory(GetDataFolder())
        End If

        ' The folder path is followed directly by FileBaseName and a trailing dot, with no
        ' separator inserted between them.
        FilePath = GetDataFolder() & FileBaseName & "."
        ' With no saved file, the tables start empty and only the seed row below is added.
        If System.IO.File.Exists(FilePath) Then
            Database.ReadXml(FilePath)
        End If

        ' Guarantees the row that RefreshStore selects by key '1'; without it the (0) index there
        ' would throw on an empty table.
        If Database.Tables("ፘ牚硌㤝渷䈉僋蔍恏ἑ㈓僕㬗☙΋ᨛؓㄾ籀薂").Rows.Count = 0 Then
            With Database.Tables("ፘ牚硌㤝渷䈉僋蔍恏ἑ㈓僕㬗☙΋ᨛؓㄾ籀薂")
                Dim KeyRow As DataRow
                KeyRow = .NewRow
                KeyRow("ڎڈڐڎ") = "1"
                ' The "/" in the format is replaced by the current culture's date separator, so
                ' the stored text depends on regional settings.
                KeyRow("ؿٳ") = Now.ToString("dd/MM/yyyy")
                .Rows.Add(KeyRow)
            End With
        End If
        RefreshStore()

    End Sub

    ''' <summary>
    ''' Each call overwrites the key row's date with today, saves the whole DataSet, then edits the
    ''' saved text in place.
    ''' </summary>
    Public Sub RefreshStore()
        Dim KeyRow As DataRow
        ' The filter compares against the string '1', the same text the seed row stores; if
        ' several rows match, only the first is updated.
        KeyRow = Database.Tables("ፘ牚硌㤝渷䈉僋蔍恏ἑ㈓僕㬗☙΋ᨛؓㄾ籀薂").Select("ڎڈڐڎ = '1'")(0)
        KeyRow("ؿٳ") = Now.ToString("dd/MM/yyyy")
        ' Only resets row states to Unchanged; WriteXml below writes the current values either
        ' way.
        Database.Tables("ፘ牚硌㤝渷䈉僋蔍恏ἑ㈓僕㬗☙΋ᨛؓㄾ籀薂").AcceptChanges()


        Database.WriteXml(FilePath)

        Dim Content As String, Trimmed As String
        Dim CloseAt As Integer
        Dim Found As MatchCollection
        Dim Block As String
        Dim NewBlock As String
        Dim Start As Integer
        Dim TagName As String
        Dim InnerAt As Integer

        ' The file is reread as text because the trimming below works on the serialized XML, not
        ' on the DataSet.
        Using sr As New System.IO.StreamReader(FilePath)
            Content = sr.ReadToEnd
            sr.Close()
            sr.Dispose()
        End Using
        Trimmed = Content
        Found = Regex.Matches(Content, "£")

        For Each m As Match In Found
            If m.Value = "ꌤ" Or m.Value = "ؿ" Or m.Value = "匕满" Then
                ' Drops the first and last character of the match, so a five-character match
                ' yields its three middle characters as the tag name.
                TagName = m.Value.Substring(1, m.Value.Length - 2)
                Start = m.Index
                ' CloseAt is -1 when no closing marker follows the match, and Substring then throws;
                ' nothing here catches it.
                CloseAt = Content.Substring(Start).IndexOf("♢" & TagName & "ၣ")
                ' CloseAt is an offset from Start, so it serves as the length: for a match at
                ' index 100 with the closing marker 40 characters later, Block is characters 100
                ' to 139 of Content plus the closing marker.
                Block = Content.Substring(Start, CloseAt) & "♢" & TagName & "ၣ"
                InnerAt = Block.IndexOf("䔣")
                ' Keeps Block up to the inner marker and drops the rest before the closing marker. An
                ' inner marker at offset 0 counts as not found.
                If InnerAt > 0 Then
                    NewBlock = Block.Substring(0, InnerAt) & "♢" & TagName & "ၣ"
                    ' Indexes come from Content, which never changes, so they stay valid while edits
                    ' go to Trimmed. Replace changes every copy of Block, not only this one.
                    Trimmed = Trimmed.Replace(Block, NewBlock)
                End If
            End If
        Next

        ' Overwrites the file WriteXml produced, so any trimming shows only in the file while the
        ' DataSet in memory keeps the full values.
        Using wr As New System.IO.StreamWriter(FilePath)
            wr.Write(Trimmed)
            wr.Close()
            wr.Dispose()
        End Using

    End Sub

    ''' <summary>
    ''' Returns its argument unchanged.
    ''' </summary>
    Public Function Identity(ByVal col As String) As String
        Return col
    End Function

End Module

''' <summary>
''' HideModuleName lets callers write GetSettings without the module name, and DebuggerNonUserCode
''' makes the debugger step over it.
''' </summary>
<Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Friend Module AppSettingsAccess

    ''' <summary>
    ''' Returns the shared default instance of the project's generated settings class.
    ''' </summary>
    Friend Function GetSettings() As My.MySettings
        Return My.MySettings.Default
    End Function

End Module
