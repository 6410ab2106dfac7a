' Drives a multi-page registration and activation wizard built on an Infragistics tab control. The
' Next and Back buttons share one handler that validates the current page before moving.
' ActivationCanceled checks the name, company and key against the license library, trying a chain
' of editions. On success it caches the registration details in the m_ fields. Finish either
' emails a plain-text report, built from those cached fields plus every tagged survey page, or
' only runs activation. The window caption is rebuilt after every move as the saved base title
' plus "page N of M".
Imports System.Resources

Imports Infragistics.Win.UltraWinTabControl

Imports GaldaNex.Library
Imports GaldaNex.Library.Registration
Imports GaldaNex.Library.Registration.VST

Partial Public Class frmRegister
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Supplies the localized strings used here: the "of" in the caption and the notices for empty
    ''' fields, unchecked pages and cancellation.
    ''' </summary>
    Private localres As ResourceManager
    ''' <summary>
    ''' The caption as designed, captured once at load so that each caption rebuild starts from it
    ''' and page counters do not pile up.
    ''' </summary>
    Private m_Text As String

    ''' <summary>
    ''' Set only after a successful activation; it decides whether the emailed report's first line
    ''' subscribes for "registration" (Standard) or "upgrade" (anything else).
    ''' </summary>
    Private m_Release As CODE.VSTRelease
    ''' <summary>
    ''' Snapshot of the last successfully activated license; ActivationCanceled compares the text
    ''' boxes with it to decide whether to announce a new registration, and GetUserInfo prints it.
    ''' </summary>
    Private m_RegCode As String
    Private m_UserName As String
    Private m_CompanyName As String
    Private m_ProductName As String
    Private m_EditionTitle As String

    ''' <summary>
    ''' Passed to the help viewer when the user presses F1.
    ''' </summary>
    Private m_HelpTopic As String


#Region " Wizard "

    Friend WithEvents cmdNext As System.Windows.Forms.Button
    Friend WithEvents cmdBack As System.Windows.Forms.Button
    Friend WithEvents tabWizard As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents txtFirstName As System.Windows.Forms.TextBox
    Friend WithEvents txtLastName As System.Windows.Forms.TextBox
    Friend WithEvents txtOrganization As System.Windows.Forms.TextBox
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents txtState As System.Windows.Forms.TextBox
    Friend WithEvents txtZipCode As System.Windows.Forms.TextBox
    Friend WithEvents txtCountry As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtPhone As System.Windows.Forms.TextBox
    Friend WithEvents tbpHear As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents tbpActivity As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents tbpJocFunction As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents tbpUsing As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents tbpRegister As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Public WithEvents txtCompany As System.Windows.Forms.TextBox
    Public WithEvents txtUserName As System.Windows.Forms.TextBox
    Friend WithEvents tbpActivate As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents chkSendRegistration As System.Windows.Forms.CheckBox
    Public WithEvents txtCDKey As System.Windows.Forms.TextBox
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox

#End Region

    ''' <summary>
    ''' Builds the first caption and prefills the identity fields: a trial gets the current Windows
    ''' account name, a registered license gets its stored name, company and key.
    ''' </summary>
    Private Sub frmRegister_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor

        m_Text = Text

        ' With six tabs and the first one active this yields the base title, then "1", the
        ' localized "of" text and "6".
        Text = m_Text & (Me.tabWizard.ActiveTab.Index + 1).ToString & _
               localres.GetString("wizard.of") & _
               Me.tabWizard.Tabs.Count.ToString

        ' Any failure reading the current license is passed to the shared message handler, so the
        ' form still opens with empty fields.
        Try
            If VST.CurrentLicense.IsTrial Then
                txtUserName.Text = System.Environment.UserName
            Else
                txtUserName.Text = VST.CurrentLicense.Registration.UserName
                txtCompany.Text = VST.CurrentLicense.Registration.CompanyName
                txtCDKey.Text = VST.CurrentLicense.Registration.RegCode
            End If

        Catch ex As Exception
            VST.SetMessage(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Runs on every activation, not only the first, so returning to the window always puts the
    ''' cursor back in the name box.
    ''' </summary>
    Private Sub frmRegister_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Me.txtUserName.Focus()
    End Sub


    ''' <summary>
    ''' Handles both Back and Next; only Next is validated, so the user can always step backward.
    ''' </summary>
    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click, cmdBack.Click

        Dim tab As UltraTab = Me.tabWizard.SelectedTab

        If sender Is cmdNext Then

            ' Each check returns True when the move must be blocked and shows its own message
            ' first. On the activation page the key must activate, the registration page needs an
            ' email, and the four survey pages need at least one ticked option.
            If (tab.TabPage Is Me.tbpActivate) AndAlso _
               ActivationCanceled() Then
                Exit Sub

                ' email information is required
            ElseIf (tab.TabPage Is Me.tbpRegister) AndAlso _
                   FieldIsEmpty(Me.txtEmail) Then
                Exit Sub
            ElseIf (tab.TabPage Is Me.tbpHear OrElse _
                    tab.TabPage Is Me.tbpActivity OrElse _
                    tab.TabPage Is Me.tbpJocFunction OrElse _
                    tab.TabPage Is Me.tbpUsing) AndAlso _
                   CheckAtLeastOne(tab.TabPage) Then
                Exit Sub
            End If

            ' The tab control's own next/previous actions do the navigation, and they raise
            ' SelectedTabChanged, which updates the buttons.
            tab.TabControl.PerformAction(UltraTabControlAction.SelectNextTab)

        Else
            tab.TabControl.PerformAction(UltraTabControlAction.SelectPreviousTab)
        End If

        tab = Nothing

        ' ActiveTab is read after the move, so the counter shows the page now displayed.
        Text = m_Text & (Me.tabWizard.ActiveTab.Index + 1).ToString & _
               localres.GetString("wizard.of") & _
               Me.tabWizard.Tabs.Count.ToString

    End Sub

    ''' <summary>
    ''' Hides Next on the last page and disables Back on the first. For example, with six tabs,
    ''' index 5 gives 6 &lt; 6, which is False, so Next is hidden.
    ''' </summary>
    Private Sub tabWizard_SelectedTabChanged(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles tabWizard.SelectedTabChanged

        Dim tab As UltraTab = Me.tabWizard.SelectedTab

        cmdNext.Visible = (tab.Index + 1) < tab.TabControl.Tabs.Count
        cmdBack.Enabled = tab.Index > 0

        ' The send-registration choice is offered only on the first page.
        chkSendRegistration.Visible = (tab.Index = 0)

        tab = Nothing

    End Sub

    ''' <summary>
    ''' Opens the vendor's purchasing page through the shared OpenAddress helper.
    ''' </summary>
    Private Sub cmdPurchasing_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPurchasing.Click

        OpenAddress("http://www.stats-vendor.example/purchasing.htm")

    End Sub

    ''' <summary>
    ''' Without the send option there are no further pages to visit, so Next is shown only while it
    ''' is ticked.
    ''' </summary>
    Private Sub chkSendRegistration_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSendRegistration.CheckedChanged

        cmdNext.Visible = chkSendRegistration.Checked

    End Sub


    ''' <summary>
    ''' Completes the wizard. When sending is chosen, nothing is activated here; the report uses
    ''' whatever the m_ fields hold, which stay empty unless activation succeeded on the Next path.
    ''' </summary>
    Private Sub cmdFinish_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdFinish.Click

        Try

            If chkSendRegistration.Checked Then

                Dim msg As String

                ' m_Release keeps its default value until an activation succeeds, so an
                ' unactivated session takes whichever branch that default selects.
                If m_Release = CODE.VSTRelease.Standard Then
                    msg = "Subscribe " & Me.txtEmail.Text.Trim & " registration" & ControlChars.CrLf
                Else
                    msg = "Subscribe " & Me.txtEmail.Text.Trim & " upgrade" & ControlChars.CrLf
                End If

                msg = msg & "--- GaldaNex Product Registration ---" & ControlChars.CrLf & ControlChars.CrLf

                msg = msg & GetUserInfo() & ControlChars.CrLf

                msg = msg & New String("-", 30) & ControlChars.CrLf

                msg = msg & ControlChars.CrLf

                msg = msg & "Email: " & Me.txtEmail.Text & ControlChars.CrLf
                msg = msg & "First name: " & Me.txtFirstName.Text & ControlChars.CrLf
                msg = msg & "Last name: " & Me.txtLastName.Text & ControlChars.CrLf
                msg = msg & "Organization: " & Me.txtOrganization.Text & ControlChars.CrLf
                msg = msg & "Address: " & Me.txtAddress.Text & ControlChars.CrLf
                msg = msg & "City: " & Me.txtCity.Text & ControlChars.CrLf
                msg = msg & "State or province: " & Me.txtState.Text & ControlChars.CrLf
                msg = msg & "Zip or potal code: " & Me.txtZipCode.Text & ControlChars.CrLf
                msg = msg & "Country: " & Me.txtCountry.Text & ControlChars.CrLf
                msg = msg & "Phone: " & Me.txtPhone.Text & ControlChars.CrLf


                Dim tab As UltraTab
                ' Only tabs whose Tag is set count as survey pages. Each becomes a dashed section
                ' titled with the tab text.
                For Each tab In Me.tabWizard.Tabs

                    If Not (tab.Tag Is Nothing) Then

                        msg = msg & New String("-", 20) & ControlChars.CrLf
                        msg = msg & tab.Text & ControlChars.CrLf

                        Dim ctrl As Control
                        ' Only the page's direct child controls are scanned, so options nested
                        ' inside a container would be left out. Each line is "caption: X" when
                        ' ticked and "caption: " when not; IIf returns Object, hence the ToString.
                        For Each ctrl In tab.TabPage.Controls
                            If TypeOf ctrl Is CheckBox Then
                                msg = msg & ctrl.Text & ": " & _
                                        IIf(DirectCast(ctrl, CheckBox).Checked, "X", "").ToString & ControlChars.CrLf
                            ElseIf TypeOf ctrl Is RadioButton Then
                                msg = msg & ctrl.Text & ": " & _
                                        IIf(DirectCast(ctrl, RadioButton).Checked, "X", "").ToString & ControlChars.CrLf
                            End If
                        Next

                    End If
                Next

                ' Sends the report through the library's email message to a fixed registration
                ' mailbox; failures surface as EmailException below.
                With New Email.Message
                    .Recipients.Add( _
                        "register@stats-vendor.example", _
                        "Sample Software Company", _
                        GaldaNex.Library.Email.VST.RecipientType.mapToList)
                    .Subject = "GaldaNex Product Registration"
                    .Text = msg
                    .Send()
                End With

            Else

                ' Without sending, Finish only activates, and a failed activation keeps the form
                ' open so the user can correct the key.
                If ActivationCanceled() Then
                    Exit Sub
                End If

            End If

        Catch ex As GaldaNex.Library.Email.EmailException
            ' One specific email error ID gets the localized cancelled notice; any other email
            ' error goes to the generic handler.
            If ex.ErrorID = 32001 Then
                MsgBox(localres.GetString("register.cancelled"), MsgBoxStyle.Information)
            Else
                VST.SetMessage(ex)
            End If
        Catch ex As Exception
            VST.SetMessage(ex)
        End Try

        ' Reached after a send even when one of the handlers above caught an exception, so the
        ' caller sees OK whenever the form closes through Finish.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    ''' <summary>
    ''' Closes without setting DialogResult. The cancelled notice appears only if the user had opted
    ''' to send the report.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        If chkSendRegistration.Checked Then MsgBox(localres.GetString("register.cancelled"), MsgBoxStyle.Information)
        Close()
    End Sub

    ''' <summary>
    ''' Returns False only when the entered key activates and the license has not expired; every
    ''' other path returns True, which blocks the move or the Finish. The Finally block runs on both
    ''' outcomes, including the early Return False.
    ''' </summary>
    Private Function ActivationCanceled() As Boolean

        Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor

        ' Computed before activating, while the m_ fields still hold the previous snapshot. In VB
        ' a Nothing string equals "", so an unactivated form with empty boxes counts as unchanged.
        Dim IsChanged As Boolean = _
               ((Not m_UserName = Me.txtUserName.Text.Trim) OrElse _
                (Not m_CompanyName = Me.txtCompany.Text.Trim) OrElse _
                (Not m_RegCode = Me.txtCDKey.Text.Trim))

        Try

            ' First attempt: the current license object, with trimmed input.
            If VST.CurrentLicense.Activate( _
                   Me.txtUserName.Text.Trim, _
                   Me.txtCompany.Text.Trim, _
                   Me.txtCDKey.Text.Trim) Then

                ' A key can activate yet belong to an expired license; that is treated as a
                ' failure and focus returns to the name box.
                If VST.CurrentLicense.Expired Then
                    MsgBox(VST.mainres.GetString("license.expired"), MsgBoxStyle.Critical)
                    Me.txtUserName.Focus()

                Else
                    ' Marking the license as no longer a trial happens before the m_ snapshot is
                    ' refreshed.
                    VST.CurrentLicense.IsTrial = False

                    If IsChanged Then MsgBox(VST.mainres.GetString("license.registered") & _
                                             VST.CurrentLicense.Title & _
                                             ControlChars.CrLf & _
                                             VST.CurrentLicense.EditionTitle, _
                                             MsgBoxStyle.Information)

                    With VST.CurrentLicense
                        m_CompanyName = .Registration.CompanyName
                        m_RegCode = .Registration.RegCode
                        m_Release = .Release
                        m_UserName = .Registration.UserName
                        m_ProductName = .ProductName
                        m_EditionTitle = .EditionTitle
                    End With

                    Return False
                End If
            Else

                ' Activate returned False without throwing: the key is rejected for this license.
                MsgBox(VST.mainres.GetString("license.invalid"), MsgBoxStyle.Critical)
                Me.txtUserName.Focus()

            End If

        Catch ex As RegistrationException

            ' A RegistrationException from the first attempt triggers a retry with a fresh
            ' Pro-edition license as the current license. It is loaded from storage, or a new
            ' trial is started if nothing is stored.
            Try
                VST.CurrentEdition = CODE.VSTEdition.Pro
                VST.CurrentLicense = _
                    New GaldaNex.Library.Registration.License( _
                        VST.CurrentRelease, _
                        VST.CurrentEdition)

                If Not VST.CurrentLicense.Load Then VST.CurrentLicense.NewTrial()

                If VST.CurrentLicense.Activate( _
                   Me.txtUserName.Text.Trim, _
                   Me.txtCompany.Text.Trim, _
                   Me.txtCDKey.Text.Trim) Then

                    If VST.CurrentLicense.Expired Then
                        MsgBox(VST.mainres.GetString("license.expired"), MsgBoxStyle.Critical)
                        Me.txtUserName.Focus()
                    Else
                        VST.CurrentLicense.IsTrial = False

                        If IsChanged Then MsgBox(VST.mainres.GetString("license.registered") & _
                                                 VST.CurrentLicense.Title & _
                                                 ControlChars.CrLf & _
                                                 VST.CurrentLicense.EditionTitle, _
                                                 MsgBoxStyle.Information)

                        With VST.CurrentLicense
                            m_CompanyName = .Registration.CompanyName
                            m_RegCode = .Registration.RegCode
                            m_Release = .Release
                            m_UserName = .Registration.UserName
                            m_ProductName = .ProductName
                            m_EditionTitle = .EditionTitle
                        End With

                        Return False
                    End If
                Else
                    MsgBox(VST.mainres.GetString("license.invalid"), MsgBoxStyle.Critical)
                    Me.txtUserName.Focus()

                End If

            Catch ex1 As RegistrationException

                ' Second fallback: the current license becomes an Advanced edition. The key itself
                ' is then tried against a separate BuyNow Standard license, which is never
                ' assigned as the current license.
                Try
                    VST.CurrentEdition = CODE.VSTEdition.Advanced
                    VST.CurrentLicense = _
                        New GaldaNex.Library.Registration.License( _
                            VST.CurrentRelease, _
                            VST.CurrentEdition)

                    If Not VST.CurrentLicense.Load Then VST.CurrentLicense.NewTrial()

                    Dim fallbackLicense As New License(CODE.VSTRelease.BuyNow, CODE.VSTEdition.Standard)

                    If fallbackLicense.Activate( _
                        Me.txtUserName.Text.Trim, _
                        Me.txtCompany.Text.Trim, _
                        Me.txtCDKey.Text.Trim) Then

                        If fallbackLicense.Expired Then
                            MsgBox(VST.mainres.GetString("license.expired"), MsgBoxStyle.Critical)
                            Me.txtUserName.Focus()
                        Else
                            fallbackLicense.IsTrial = False

                            ' For this license the success notice shows the product name instead
                            ' of the title and edition lines used above.
                            If IsChanged Then MsgBox(VST.mainres.GetString("license.registered") & _
                                                     fallbackLicense.ProductName, _
                                                     MsgBoxStyle.Information)

                            With fallbackLicense
                                m_CompanyName = .Registration.CompanyName
                                m_RegCode = .Registration.RegCode
                                m_Release = .Release
                                m_UserName = .Registration.UserName
                                m_ProductName = .ProductName
                                m_EditionTitle = .EditionTitle
                            End With

                            Return False
                        End If
                    Else
                        MsgBox(VST.mainres.GetString("license.invalid"), MsgBoxStyle.Critical)
                        Me.txtUserName.Focus()

                    End If

                Catch ex2 As RegistrationException
                    ' When the last attempt also throws a RegistrationException, its Comment text
                    ' is the message shown.
                    MsgBox(ex2.Comment, MsgBoxStyle.Information)
                    Me.txtUserName.Focus()
                Catch ex2 As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Information)
                End Try

            End Try

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information)

        Finally
            ' Runs after every path. It reloads the current license or starts a trial, rebuilds
            ' the global license list around it, and records its product version under the Private
            ' registry subkey.
            If Not VST.CurrentLicense.Load Then VST.CurrentLicense.NewTrial()
            VST.Licenses.Clear()
            VST.Licenses.Add(VST.CurrentLicense)
            VST.VSTRootKey.CreateSubKey(VST.VSTSectionKey & "\Private").SetValue("ProductVersion", VST.CurrentLicense.ProductVersion)


            ' A BuyNow Standard license is added as a second entry only when one can be loaded
            ' from storage.
            Dim buyNowLicense As New License(CODE.VSTRelease.BuyNow, CODE.VSTEdition.Standard)
            If buyNowLicense.Load Then
                VST.Licenses.Add(buyNowLicense)
            End If

        End Try

        ' Reached only on failure paths, since every success returns False from inside the Try.
        Return True

    End Function

    ''' <summary>
    ''' Returns True after warning and focusing the box when it holds only whitespace; otherwise it
    ''' falls through to the Boolean default, False.
    ''' </summary>
    Private Function FieldIsEmpty(ByVal txt As TextBox) As Boolean
        If txt.Text.Trim = "" Then
            MsgBox(localres.GetString("field.empty"), MsgBoxStyle.Information)
            txt.Focus()
            Return True
        End If
    End Function

    ''' <summary>
    ''' Returns False as soon as one direct child checkbox or radio button is ticked. A page with no
    ''' such controls always blocks.
    ''' </summary>
    Private Function CheckAtLeastOne(ByVal tbp As UltraTabPageControl) As Boolean
        Dim ctrl As Control
        For Each ctrl In tbp.Controls
            If TypeOf ctrl Is CheckBox AndAlso DirectCast(ctrl, CheckBox).Checked Then
                Return False
            ElseIf TypeOf ctrl Is RadioButton AndAlso DirectCast(ctrl, RadioButton).Checked Then
                Return False
            End If
        Next
        MsgBox(localres.GetString("field.check"), MsgBoxStyle.Information)
        Return True
    End Function

    ''' <summary>
    ''' Builds the report header from the snapshot taken at the last successful activation and from
    ''' the machine's culture and OS details.
    ''' </summary>
    Private Function GetUserInfo() As String

        Dim str As String = ""
        str = str & "Product: " & m_ProductName & ControlChars.CrLf
        str = str & "Edition: " & m_EditionTitle & ControlChars.CrLf
        ' The first two culture lines come from the running thread; the next two come from the
        ' VST.MySystem settings.
        str = str & "Regional Culture: " & System.Globalization.CultureInfo.CurrentCulture.DisplayName & ControlChars.CrLf
        str = str & "System Culture: " & System.Globalization.CultureInfo.CurrentUICulture.DisplayName & ControlChars.CrLf
        str = str & "User Regional Culture: " & VST.MySystem.Culture.DisplayName & ControlChars.CrLf
        str = str & "User Input Language: " & VST.MySystem.UICulture.DisplayName & ControlChars.CrLf
        str = str & "System Platform: " & System.Environment.OSVersion.Platform.ToString & ControlChars.CrLf
        str = str & "System Version: " & System.Environment.OSVersion.Version.ToString & ControlChars.CrLf

        str = str & "CD Key: " & m_RegCode & ControlChars.CrLf
        str = str & "Registration Name: " & m_UserName & ControlChars.CrLf
        ' No trailing line break here; the caller appends one.
        str = str & "Registration Company: " & m_CompanyName

        Return str

    End Function


    ''' <summary>
    ''' Shows this form's help topic instead of passing the F1 request up.
    ''' </summary>
    Private Sub frm_HelpRequested(ByVal sender As System.Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested

        ' Marking the event handled stops it from bubbling to the parent control's handlers.
        hlpevent.Handled = True

        STAT.ShowHelpTopic(Me, m_HelpTopic)

    End Sub

End Class
