''' <summary>
''' A combo box of ComboItem entries, each a display text with an id. AddSeriesItems fills it with
''' ids "0" to "8", and SelectItemById picks an entry by its id.
''' </summary>
Public Class SeriesComboBox
    Inherits System.Windows.Forms.ComboBox

    Public Sub SelectItemById(ByVal Id As String)
        Dim Item As ComboItem

        ' The loop converts each item to ComboItem. With duplicate ids the last match stays
        ' selected, and with no match the selection is left unchanged.
        For Each Item In Me.Items
            If (Item.GetId() = Id) Then
                Me.SelectedItem = Item
            End If
        Next

    End Sub

    ''' <summary>
    ''' Lists the event series: a blank entry with id "0", then series 1 to 8.
    ''' </summary>
    Public Sub AddSeriesItems()
        ' Items are appended, so a second call lists every series twice.
        Me.Items.Add(New ComboItem(String.Empty, CStr(0)))
        Me.Items.Add(New ComboItem(DataStore.Identity(StringLookup.GetString(-508886991)), CStr(1)))
        Me.Items.Add(New ComboItem(DataStore.Identity(StringLookup.GetString(-508886973)), CStr(2)))
        Me.Items.Add(New ComboItem(DataStore.Identity(StringLookup.GetString(-508886931)), CStr(3)))
        Me.Items.Add(New ComboItem(DataStore.Identity(StringLookup.GetString(-508886913)), CStr(4)))
        Me.Items.Add(New ComboItem(DataStore.Identity(StringLookup.GetString(-508886903)), CStr(5)))
        Me.Items.Add(New ComboItem(DataStore.Identity(StringLookup.GetString(-508886885)), CStr(6)))
        Me.Items.Add(New ComboItem(DataStore.Identity(StringLookup.GetString(-508886875)), CStr(7)))
        Me.Items.Add(New ComboItem(DataStore.Identity(StringLookup.GetString(-508886857)), CStr(8)))
    End Sub

End Class
