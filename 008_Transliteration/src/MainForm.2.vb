Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Leaves a result code: 1 when the provider flag is set, -1 when no dialog is wanted or it
    ''' is not accepted, otherwise the audit window's code. If cipher init fails, nothing is
    ''' set.
    ''' </summary>
    Public Sub ApplyUserSettings()
        If Not App.Crypto.CipherKeyLoader.TryInitCipher(1320) Then
            Return
        End If
        Dim providerLocked As Boolean = ReadProviderFlag(_settingsProvider)
        Dim canShow As Boolean = Not providerLocked
        If Not canShow Then
            SetResultCode(1)
            Return
        End If
        ' The dialog opens only when the prompt setting is on and the binder is not busy.
        ' Either failing gives -1.
        Dim showDialog As Boolean = ReadPromptSetting(GetSettings()) And Not IsBinderBusy(_dataSourceBinder)
        If Not showDialog Then
            SetResultCode(-1)
            Return
        End If
        ' The editor form gets 0.0 before the modal dialog opens.
        AssignProperty(CType(GetForms(), App.Hosting.AppServices.FormCollection).GetEditorForm(), 0.0)
        Dim accepted As Boolean = ShowFormDialog(ResolveAuditForm(GetForms())) = DialogResult.OK
        If Not accepted Then
            SetResultCode(-1)
            Return
        End If
        ' SelectedCode is read only after OK, so a closed or cancelled dialog keeps -1.
        SetResultCode(CType(ResolveAuditForm(GetForms()), AuditWindow).SelectedCode)
        Dim remember As Boolean = IsOptionChecked(GetRememberOption(ResolveAuditForm(GetForms())))
        ' Save comes after the code is stored and the flag cleared, so the write includes
        ' both.
        If remember Then
            StoreSelectedCode(GetSettings(), CType(GetForms(), App.Hosting.AppServices.FormCollection).GetAuditForm().SelectedCode)
            SetSettingsFlag(My.Settings, False)
            CType(GetSettings(), System.Configuration.ApplicationSettingsBase).Save()
        End If
    End Sub

    Public Sub ApplyPanelLayout()
        Dim panel As Elegant.Ui.Panel = CType(GetMainPanel(Me), Elegant.Ui.Panel)
        ' Controls join the panel in this order: header, content, host, footer. Keep it, since
        ' the collection order follows it.
        AddToCollection(GetControlCollection(panel), GetHeaderControl(Me))
        AddToCollection(GetControlCollection(panel), GetContentControl(Me))
        AddToCollection(GetControlCollection(panel), GetHostControl(Me))
        AddToCollection(GetControlCollection(panel), GetFooterControl(Me))
        panel = Nothing
    End Sub

    Public Sub RefreshStatusBar()
        ' In the Home state the status bar is not refreshed.
        Dim active As Boolean = Not (CurrentState() = FormState.Home)
        If Not active Then
            Return
        End If
        RefreshControl(_statusBarControl)
    End Sub

    Public Sub InitializeLayout()
        ' A new LayoutManager is built only for Editor and Refiner. Other states keep the
        ' earlier instance, but the host is marked ready in every state.
        Dim needsLayout As Boolean = ReadState(Me) = FormState.Editor Or ReadState(Me) = FormState.Refiner
        If needsLayout Then
            _layoutManager = New LayoutManager(CType(GetHostControl(Me), ProjectHost), _dataSets, Me)
        End If
        SetHostReady(GetHostControl(Me), True)
    End Sub

    Public Sub UpdateRibbonCaptions()
        ' The caption goes to at most one tab, chosen by state. Other states change no
        ' caption.
        Dim caption As String = App.Crypto.CipherKeyLoader.DecodeString(20400)
        Dim matches As Boolean = ReadState(Me) = FormState.Refiner
        If matches Then
            SetCaption(Ribbon_Palayeshgar, caption)
            Return
        End If
        matches = ReadState(Me) = FormState.Home
        If matches Then
            SetCaption(GetMainTab(Me), caption)
            Return
        End If
        matches = ReadState(Me) = FormState.Names
        If matches Then
            SetCaption(Ribbon_Names, caption)
        End If
    End Sub

    Public Sub UpdateItemVisibility()
        If App.Crypto.CipherKeyLoader.TryInitCipher(1324) Then
            Return
        End If
        ' Refiner, Viewer and Home hide the same two tool items. Other states leave visibility
        ' unchanged.
        Dim matches As Boolean = ReadState(Me) = FormState.Refiner
        If matches Then
            SetItemVisible(GetFirstToolItem(Me), False)
            SetItemVisible(GetSecondToolItem(Me), False)
        End If
        matches = ReadState(Me) = FormState.Viewer
        If matches Then
            SetItemVisible(GetFirstToolItem(Me), False)
            SetItemVisible(GetSecondToolItem(Me), False)
        End If
        matches = ReadState(Me) = FormState.Home
        If matches Then
            SetItemVisible(GetFirstToolItem(Me), False)
            SetItemVisible(GetSecondToolItem(Me), False)
        End If
    End Sub

    Public Sub ApplyRightToLeft()
        ' The ribbon is reset before the content's inner control is set to RightToLeft.Yes.
        ResetRibbon(GetRibbon(Me))
        AssignProperty(GetInnerControl(GetContentControl(Me)), RightToLeft.Yes)
    End Sub
End Class
