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
        SetResultCode(ResolveAuditForm(GetForms()).SelectedCode)
        Dim remember As Boolean = IsOptionChecked(GetRememberOption(ResolveAuditForm(GetForms())))
        ' Save comes after the code is stored and the flag cleared, so the write includes
        ' both.
        If remember Then
            StoreSelectedCode(GetSettings(), CType(GetForms(), App.Hosting.AppServices.FormCollection).GetAuditForm().SelectedCode)
            SetSettingsFlag(My.Settings, False)
            GetSettings().Save()
        End If
    End Sub

    Public Sub ApplyPanelLayout()
        Dim panel As Elegant.Ui.Panel = GetMainPanel(Me)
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

    Private Shared Function ReadProviderFlag(ByVal provider As SettingsProvider) As Boolean
        Return provider.Locked
    End Function

    Private Shared Function ReadPromptSetting(ByVal settings As My.MySettings) As Boolean
        Return settings.ShowPrompt
    End Function

    Private Shared Function IsBinderBusy(ByVal binder As DataSourceBinder) As Boolean
        Return binder.IsBusy
    End Function

    Private Shared Function GetSettings() As My.MySettings
        Return My.Settings
    End Function

    Private Shared Function GetForms() As Object
        Return My.Forms
    End Function

    Private Shared Sub AssignProperty(ByVal target As Form, ByVal opacity As Double)
        target.Opacity = opacity
    End Sub

    Private Shared Sub AssignProperty(ByVal target As Control, ByVal direction As RightToLeft)
        target.RightToLeft = direction
    End Sub

    Private Shared Function ShowFormDialog(ByVal dialog As Form) As DialogResult
        Return dialog.ShowDialog()
    End Function

    Private Shared Function ResolveAuditForm(ByVal forms As Object) As AuditWindow
        Return CType(forms, App.Hosting.AppServices.FormCollection).GetAuditForm()
    End Function

    Private Shared Function GetRememberOption(ByVal dialog As AuditWindow) As CheckBox
        Return dialog.chkremember
    End Function

    Private Shared Function IsOptionChecked(ByVal box As CheckBox) As Boolean
        Return box.Checked
    End Function

    Private Shared Sub StoreSelectedCode(ByVal settings As My.MySettings, ByVal code As Integer)
        settings.SelectedCode = code
    End Sub

    Private Shared Sub SetSettingsFlag(ByVal settings As My.MySettings, ByVal value As Boolean)
        settings.ShowPrompt = value
    End Sub

    Private Shared Function GetMainPanel(ByVal form As MainForm) As Elegant.Ui.Panel
        Return form.Main_Container
    End Function

    Private Shared Function GetControlCollection(ByVal panel As Control) As Control.ControlCollection
        Return panel.Controls
    End Function

    Private Shared Sub AddToCollection(ByVal collection As Control.ControlCollection, ByVal item As Control)
        collection.Add(item)
    End Sub

    Private Shared Function GetHeaderControl(ByVal form As MainForm) As Control
        Return form.shadowpanel
    End Function

    Private Shared Function GetContentControl(ByVal form As MainForm) As Control
        Return form.Second_Container
    End Function

    Private Shared Function GetHostControl(ByVal form As MainForm) As Control
        Return form.DocumentControl
    End Function

    Private Shared Function GetFooterControl(ByVal form As MainForm) As Control
        Return form.Panelkeyboadparent
    End Function

    Private Shared Sub RefreshControl(ByVal statusBar As StatusBarControl)
        statusBar.Refresh()
    End Sub

    Private Shared Function ReadState(ByVal form As MainForm) As FormState
        Return form._formState
    End Function

    Private Shared Sub SetHostReady(ByVal host As Control, ByVal ready As Boolean)
        host.Enabled = ready
    End Sub

    Private Shared Sub SetCaption(ByVal tab As Elegant.Ui.RibbonTabPage, ByVal caption As String)
        tab.Text = caption
    End Sub

    Private Shared Function GetMainTab(ByVal form As MainForm) As Elegant.Ui.RibbonTabPage
        Return form.Ribbon_Home
    End Function

    Private Shared Sub SetItemVisible(ByVal item As Control, ByVal visible As Boolean)
        item.Visible = visible
    End Sub

    Private Shared Function GetFirstToolItem(ByVal form As MainForm) As Control
        Return form.btnfasttranslate
    End Function

    Private Shared Function GetSecondToolItem(ByVal form As MainForm) As Control
        Return form.btntextanalyse
    End Function

    Private Shared Sub ResetRibbon(ByVal ribbon As Elegant.Ui.Ribbon)
        ribbon.ResetRightToLeft()
    End Sub

    Private Shared Function GetRibbon(ByVal form As MainForm) As Elegant.Ui.Ribbon
        Return form.ParsRibbon
    End Function

    Private Shared Function GetInnerControl(ByVal container As Control) As Control
        Return container.Controls(0)
    End Function

    Private Sub SetResultCode(ByVal code As Integer)
        _activeIndex = code
    End Sub

    Private Function CurrentState() As FormState
        Return _formState
    End Function

End Class
