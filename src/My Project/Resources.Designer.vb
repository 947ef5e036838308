Namespace My.Resources

    ''' <summary>
    ''' The strings of DorraRel.Resources (My Project/Resources.resx), read through the resource
    ''' manager that ImageResources keeps for the bitmaps of the same file.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources
        Friend ReadOnly MainNodeCaption As String = ResourceText("MainNodeCaption")
        Friend ReadOnly BatteriesServersNodeCaption As String = ResourceText("BatteriesServersNodeCaption")
        Friend ReadOnly BatteriesNormalNodeCaption As String = ResourceText("BatteriesNormalNodeCaption")
        Friend ReadOnly BatteriesRemovedNodeCaption As String = ResourceText("BatteriesRemovedNodeCaption")
        Friend ReadOnly ModelsNodeCaption As String = ResourceText("ModelsNodeCaption")
        Friend ReadOnly AllBatteriesTag As String = ResourceText("AllBatteriesTag")
        Friend ReadOnly ServerBatteriesTag As String = ResourceText("ServerBatteriesTag")
        Friend ReadOnly SingleBatteriesTag As String = ResourceText("SingleBatteriesTag")
        Friend ReadOnly RemovedBatteriesTag As String = ResourceText("RemovedBatteriesTag")
        Friend ReadOnly ModelsTag As String = ResourceText("ModelsTag")
        Friend ReadOnly ModelTagPrefix As String = ResourceText("ModelTagPrefix")
        Friend ReadOnly IdColumn As String = ResourceText("IdColumn")
        Friend ReadOnly StateField As String = ResourceText("StateField")
        Friend ReadOnly GreenStateValue As String = ResourceText("GreenStateValue")
        Friend ReadOnly YellowStateValue As String = ResourceText("YellowStateValue")
        Friend ReadOnly RedStateValue As String = ResourceText("RedStateValue")
        Friend ReadOnly BatteryTypeField As String = ResourceText("BatteryTypeField")
        Friend ReadOnly ServerBattery As String = ResourceText("ServerBattery")
        Friend ReadOnly SingleBattery As String = ResourceText("SingleBattery")
        Friend ReadOnly RemovedBattery As String = ResourceText("RemovedBattery")
        Friend ReadOnly ModelDescriptionField As String = ResourceText("ModelDescriptionField")
        Friend ReadOnly HHBattery As String = ResourceText("HHBattery")
        Friend ReadOnly NBBattery As String = ResourceText("NBBattery")
        Friend ReadOnly VideoBattery As String = ResourceText("VideoBattery")
        Friend ReadOnly RackBattery As String = ResourceText("RackBattery")
        Friend ReadOnly SwitchBattery As String = ResourceText("SwitchBattery")
        Friend ReadOnly HtmlHelp As String = ResourceText("HtmlHelp")
        Friend ReadOnly NoDeleteMsg As String = ResourceText("NoDeleteMsg")
        Friend ReadOnly NoModifyBatteryMsg As String = ResourceText("NoModifyBatteryMsg")
        Friend ReadOnly ConfirmDeleteModelMsg As String = ResourceText("ConfirmDeleteModelMsg")
        Friend ReadOnly DeleteDataModelName As String = ResourceText("DeleteDataModelName")

        Private Function ResourceText(ByVal Name As String) As String
            Return ImageResources.GetResourceManager().GetString(Name, ImageResources.GetResourceCulture())
        End Function

    End Module

End Namespace
