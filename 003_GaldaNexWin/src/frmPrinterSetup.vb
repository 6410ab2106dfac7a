Option Strict Off
#Region " Namespaces Imported "
Imports System
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Drawing.Printing
#End Region

Public Class frmPrinterSetup
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region " Local variables for resources and resource string helper "
    Private localres As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmPrinterSetup))
#End Region
#Region " Local variables for form modifiers "
    Private m_Loading As Boolean = True ' Indicate if form is in loading status.
    Private m_HelpTopic As String = "index.html"
#End Region
#Region " Public variables for printer setting dialog "
    ' We will no longer use printdialog for user to select a printer.
    ' We will create our own dialog but still use the PrinterSettings
    ' structure to do the printer selection.
    Public mPrinterSetting As PrinterSettings
    Public mLocation As Point ' Location to show the dialog.

#End Region

#Region " Windows event procedure "
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' Cancel gets its result from the designer's cmdCancel.DialogResult.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' No change for cancel action.
        Me.Close()
    End Sub


    ''' <summary>
    ''' Set mPrinterSetting before showing the form, as it is read here. The form opens 50 left of
    ''' and 25 above mLocation, so (400, 300) gives (350, 275).
    ''' </summary>
    Private Sub frmPrinterSetup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Start loading ...

        ' Add printer list.
        ' Ref_UG p205 "Choosing a Specific Printer"

        'Get all installed printer
        Dim i As Integer
        ' With no printers installed the list stays empty.
        For i = 0 To PrinterSettings.InstalledPrinters.Count - 1
            cboPrinter.Items.Add(PrinterSettings.InstalledPrinters(i))
        Next

        ' Set the default.
        If mPrinterSetting.IsDefaultPrinter Then
            ' Default printer is selected.
            rdbDefaultPrinter.Checked = True
        Else
            ' m_Loading is still True here, so setting SelectedIndex does not write back to
            ' mPrinterSetting. IndexOf gives -1 for a name not in the list, which leaves the list
            ' blank.
            rdbSpecificPrinter.Checked = True
            ' Find current selected printer index in list.
            cboPrinter.SelectedIndex = cboPrinter.Items.IndexOf(mPrinterSetting.PrinterName)
        End If


        ' Locate the window to specified position
        Location = New Point(mLocation.X - 50, mLocation.Y - 25)

        'Show current windows default printer
        lblDefaultPrinter.Text = GetDefaultPrinterName()

        ' End loading.
    End Sub

    Private Sub frmPrinterSetup_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' Finished activating.
        m_Loading = False
    End Sub


    Private Sub rdbSpecificPrinter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbSpecificPrinter.Click
        If m_Loading Then Exit Sub
    End Sub

    Private Sub rdbDefaultPrinter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbDefaultPrinter.Click
        If m_Loading Then Exit Sub

    End Sub

    Private Sub cboPrinter_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPrinter.SelectedIndexChanged
        ' Skipped until the first Activated so that selecting the printer in Load does not count
        ' as a user choice.
        If m_Loading Then Exit Sub
        ' Update the selection.
        rdbSpecificPrinter.Checked = True
        ' The pick goes into mPrinterSetting at once, not on OK, so Cancel keeps it.
        mPrinterSetting.PrinterName = cboPrinter.SelectedItem.ToString()
    End Sub

#End Region

#Region " Local method to reference windows API and others "
    ''' <summary>
    ''' A new PrinterSettings with no PrinterName set reports the system default printer.
    ''' </summary>
    Private Function GetDefaultPrinterName() As String

        Dim objPrinters As PrinterSettings
        Dim DefaultPrinterName As String

        objPrinters = New PrinterSettings

        DefaultPrinterName = objPrinters.PrinterName

        Return DefaultPrinterName

    End Function
#End Region

#Region " Local event procedures to show help topic "
    ''' <summary>
    ''' Handled stops the request from reaching any other help handler.
    ''' </summary>
    Private Sub frm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        ' Special help topic file for this form, please set it as the event handle for Form.HelpRequested
        ' because this is the last event procedure for form.
        hlpevent.Handled = True
        STAT.ShowHelpTopic(Me, m_HelpTopic)
    End Sub
#End Region

End Class
