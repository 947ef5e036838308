Imports System.Text.RegularExpressions

Module DataStore
    Public Database As New DataSet
    Public Cache As New TableStore
    Public UseSharedFolder As Boolean
    Public FileBaseName As String
    Public FilePath As String
    Public StoredText As String
    Public StoredValue As String

    ''' <summary>
    ''' Returns 0 for Nothing, DBNull, an empty string or any value CInt rejects. CInt rounds halves
    ''' to even: 2.5 gives 2, 3.5 gives 4.
    ''' </summary>
    Public Function ConvertToInt(ByVal e As Object) As Integer
        Dim input As Integer = 0
        Try
            If TypeOf e Is String AndAlso e = "" Then input = 0 : Return input
            If (e Is Nothing) Or (e Is DBNull.Value) Then input = 0 : Return input
            If Not (e Is Nothing) And Not ((e Is DBNull.Value)) Then input = CInt(e) : Return input
        Catch ex As Exception
            input = 0
        End Try
        Return input
    End Function

    ''' <summary>
    ''' Returns an empty string for Nothing, DBNull or a value CStr rejects.
    ''' </summary>
    Public Function ConvertToString(ByVal e As Object) As String
        Dim input As String = String.Empty
        Try
            If Not (e Is Nothing) And Not ((e Is DBNull.Value)) Then input = CStr(e) : Return input
            If (e Is Nothing) Or (e Is DBNull.Value) Then input = String.Empty : Return input
        Catch ex As Exception
            input = String.Empty
        End Try
        Return input
    End Function

    Public Function GetDataFolder() As String
        ' False selects the machine-wide CommonApplicationData folder; True selects the per-user
        ' ApplicationData folder.
        If Not UseSharedFolder Then
            GetDataFolder = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData).ToString & "\론逰偷몷쮹꺻볽覾響讁段辿啁덃䔅踇탉퐋徍㬏"
        Else
            GetDataFolder = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData).ToString & "\론逰偷몷쮹꺻"
        End If
    End Function

    Public Sub LoadTables()
        Dim ui As DataTable
        ui = New DataTable
        ui.TableName = "햑ቓ骕鯗钙貛檝眴䒆"
        ui.Columns.Add("ڎڈڐڎ", System.Type.GetType("耀"))
        ui.Columns.Add("ڏڇڙڏ", System.Type.GetType("耀"))
        ui.Columns.Add("ڑڙڛڞ", System.Type.GetType("耀"))
        ui.Columns.Add("ڎڈڐڍ", System.Type.GetType("린"))
        ui.Columns.Add("ڎڋڍڍ", System.Type.GetType("뤞"))
        ui.Columns.Add("ڎڍڍڄ", System.Type.GetType("린"))
        ui.Columns.Add("ڎڈڐڄ", System.Type.GetType("린"))
        ui.Columns.Add("ڙڍڔڙڋڌ", System.Type.GetType("耀"))
        ui.Columns.Add("ڑڈڍڋڍ", System.Type.GetType("린"))
        ui.Columns.Add("ڎڙڔڌ", System.Type.GetType("䒇ᶉ"))
        ui.Columns.Add("ڎڙڔڊ", System.Type.GetType("䒇ᶉ"))
        ui.Columns.Add("ڎډڏڌ", System.Type.GetType("耀"))
        ui.Columns.Add("چڙڙڙ", System.Type.GetType("耀"))

        Database.Tables.Add(ui)

        ui = New DataTable
        ui.TableName = "ؽ灹敷瑢"
        ui.Columns.Add("نطحةة", System.Type.GetType("린"))
        ui.Columns.Add("ڎڈڐڎ", System.Type.GetType("耀"))
        ui.Columns.Add("ڑڇڙڏ", System.Type.GetType("耀"))
        ui.Columns.Add("ڛڇڙڇڐ", System.Type.GetType("䒇ᶉ"))
        ui.Columns.Add("ڊڌڔڙڋڌ", System.Type.GetType("린"))
        ui.Columns.Add("ڙڎڌڐ", System.Type.GetType("耀"))
        ui.Columns.Add("ڛڇڏڎڏڙچڊڈڛ", System.Type.GetType("린"))
        ui.Columns.Add("الجلة", System.Type.GetType("린"))
        ui.Columns.Add("ٻ", System.Type.GetType("린"))
        ui.Columns.Add("ڎڋڍڍ", System.Type.GetType("뤞"))
        ui.Columns.Add("ڐڌڎڌڍڙ", System.Type.GetType("린"))
        ui.Columns.Add("طة", System.Type.GetType("린"))
        ui.Columns.Add("尖梩ὒ⤴", System.Type.GetType("린"))
        ui.Columns.Add("ܾ", System.Type.GetType("耀"))

        Database.Tables.Add(ui)

        ui = New DataTable
        ui.TableName = "尖梩ὒ⤴㔶᜸㤶ٲ扸ز扸ٲ檹㤶᜸ᘺ尖"
        ui.Columns.Add("ؿٳ", System.Type.GetType("耀"))
        ui.Columns.Add("ڑڙڛڞ", System.Type.GetType("耀"))
        Database.Tables.Add(ui)

        ui = New DataTable
        ui.TableName = "ፘ牚硌㤝渷䈉僋蔍恏ἑ㈓僕㬗☙΋ᨛؓㄾ籀薂"
        ui.Columns.Add("ڎڈڐڎ", System.Type.GetType("耀"))
        ui.Columns.Add("ؿٳ", System.Type.GetType("耀"))
        Database.Tables.Add(ui)

        ui = New DataTable
        ui.TableName = "tblMessages"
        ui.Columns.Add("MsgID", System.Type.GetType("System.Int32")).AutoIncrement = True
        ui.Columns.Add("Description", System.Type.GetType("System.String"))
        ui.Columns.Add("Type", System.Type.GetType("System.String"))
        Database.Tables.Add(ui)

        ui = New DataTable
        ui.TableName = "tblNotInCOllMDG_DCS"
        ui.Columns.Add("MsgID", System.Type.GetType("System.Int32"))
        ui.Columns.Add("TimeInsert", System.Type.GetType("System.DateTime"))
        ui.Columns.Add("FirstLine", System.Type.GetType("System.String"))
        ui.Columns.Add("StageNo", System.Type.GetType("System.Int32"))
        ui.Columns.Add("LinkMasterID", System.Type.GetType("System.Int32"))
        ui.Columns.Add("LinkLevel", System.Type.GetType("System.Int32"))
        ui.Columns.Add("OKRequest", System.Type.GetType("System.String"))
        ui.Columns.Add("ProcTime", System.Type.GetType("System.Int32"))
        ui.Columns.Add("UserOrProc", System.Type.GetType("System.String"))
        ui.Columns.Add("LinkName", System.Type.GetType("System.String"))
        ui.Columns.Add("LinkSum", System.Type.GetType("System.String"))
        ui.Columns.Add("LinkType", System.Type.GetType("System.String"))
        ui.Columns.Add("LinkInfo", System.Type.GetType("System.String"))
        Database.Tables.Add(ui)

        Database.DataSetName = "睼"

        If Not System.IO.Directory.Exists(GetDataFolder()) Then
            System.IO.Directory.CreateDirectory(GetDataFolder())
        End If

        ' FileBaseName must be set before LoadTables. It is joined to the folder with no separator
        ' added here.
        FilePath = GetDataFolder() & FileBaseName & "."
        If System.IO.File.Exists(FilePath) Then
            ' Read after the tables are defined so loaded rows take the declared column types.
            Database.ReadXml(FilePath)
        End If

        ' Seeds the single key-1 row on first run or when the file holds none, since RefreshStore
        ' indexes the Select result without a check.
        If Database.Tables("ፘ牚硌㤝渷䈉僋蔍恏ἑ㈓僕㬗☙΋ᨛؓㄾ籀薂").Rows.Count = 0 Then
            With Database.Tables("ፘ牚硌㤝渷䈉僋蔍恏ἑ㈓僕㬗☙΋ᨛؓㄾ籀薂")
                Dim p As DataRow
                p = .NewRow
                p("ڎڈڐڎ") = "1"
                ' "/" in this format is the culture's date separator, so the stored text follows
                ' regional settings.
                p("ؿٳ") = Now.ToString("dd/MM/yyyy")
                .Rows.Add(p)
            End With
        End If
        RefreshStore()

    End Sub

    Public Sub RefreshStore()
        Dim db As DataRow
        ' Takes the first row keyed '1'. Calling this before LoadTables, or after that row is
        ' removed, throws.
        db = Database.Tables("ፘ牚硌㤝渷䈉僋蔍恏ἑ㈓僕㬗☙΋ᨛؓㄾ籀薂").Select("ڎڈڐڎ = '1'")(0)
        db("ؿٳ") = Now.ToString("dd/MM/yyyy")
        Database.Tables("ፘ牚硌㤝渷䈉僋蔍恏ἑ㈓僕㬗☙΋ᨛؓㄾ籀薂").AcceptChanges()


        ' Writes the data set first. The text is then read back, trimmed and written over the same
        ' file.
        Database.WriteXml(FilePath)

        Dim cont As String, curcont As String
        Dim le As Integer
        Dim pnt As MatchCollection
        Dim dg As String
        Dim newc As String
        Dim idx As Integer
        Dim tagno As String
        Dim en As Integer

        Using sr As New System.IO.StreamReader(FilePath)
            cont = sr.ReadToEnd
            sr.Close()
            sr.Dispose()
        End Using
        curcont = cont
        pnt = Regex.Matches(cont, "£")

        For Each m As Match In pnt
            If m.Value = "ꌤ" Or m.Value = "ؿ" Or m.Value = "匕满" Then
                tagno = m.Value.Substring(1, m.Value.Length - 2)
                idx = m.Index
                ' le is -1 when no closing marker follows the match, and Substring then throws;
                ' nothing here catches it.
                le = cont.Substring(idx).IndexOf("♢" & tagno & "ၣ")
                dg = cont.Substring(idx, le) & "♢" & tagno & "ၣ"
                en = dg.IndexOf("䔣")
                ' Keeps dg up to the inner marker and drops the rest before the closing marker. An
                ' inner marker at offset 0 counts as not found.
                If en > 0 Then
                    newc = dg.Substring(0, en) & "♢" & tagno & "ၣ"
                    ' Indexes come from cont, which never changes, so they stay valid while edits
                    ' go to curcont. Replace changes every copy of dg, not only this one.
                    curcont = curcont.Replace(dg, newc)
                End If
            End If
        Next

        Using wr As New System.IO.StreamWriter(FilePath)
            wr.Write(curcont)
            wr.Close()
            wr.Dispose()
        End Using

    End Sub

    Public Function Identity(ByVal col As String) As String
        Return col
    End Function

End Module

<Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Friend Module AppSettingsAccess

    Friend Function GetSettings() As My.MySettings
        Return My.MySettings.Default
    End Function

End Module
