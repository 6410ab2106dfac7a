' Holds the application's shared state as module-level globals: user options, notification sound
' paths, file import and export settings, the registry location, main-form references and Win32
' declarations. GetOptions fills many of the option fields from per-user registry subkeys under
' VSTSectionKey, and when a read fails it falls back to hard-coded defaults one section at a time.
' The helpers that build the session tree, set the status bar and post to the Messages pane all
' work through fMainForm, so that form must exist before any of them runs. GetOptions also needs
' it whenever one of its reads fails. SetMessage plays the new-message wave according to the
' notification options GetOptions loaded.
Imports System.Windows.Forms
Imports GaldaNex.Win.Utils
Imports GaldaNex.Library.Registration
Imports GaldaNex.Library.Registration.CODE
Imports FarPoint.Win.Spread.Model
Imports System.Globalization

Public Module VST

#Region "Variables Déclarations"
    Public optRightPaneVisible As Boolean
    Public optRightPaneDetailList As String

    Public optRightPaneDetailView As View
    Public optSessionTitle As String
    Public optSessionSubject As String
    Public optSessionKeywords As String
    Public optSessionComments As String

    Public optReportRTF As Boolean
    Public optFormattedData As Boolean
    ''' <summary>
    ''' GetOptions keeps this in 0 to 100 and replaces any stored value outside that range with 100.
    ''' </summary>
    Public optVoiceVolume As Integer

    Public optTmpPath As String
    Public optDocPath As String
    Public optStartPath As String

    Public optMainX As Integer
    Public optMainY As Integer
    Public optMainWidth As Integer
    Public optMainHeight As Integer
    Public optMainWindowState As FormWindowState

    Public optNotificationBadLevel As Boolean

    Public optNotificationNewLine As Boolean
    Public optNotificationNewPage As Boolean
    Public optNotificationNewMessage As Boolean
    Public optNotificationNewReport As Boolean
    Public optNotificationSpeechNewLine As Boolean
    Public optNotificationAutoAddLevel As Boolean
    Public optNotificationProtected As Boolean

    ''' <summary>
    ''' GetOptions accepts only 0, 1 or 2 here and replaces anything else with 0.
    ''' </summary>
    Public optBadModalities As Short

    Public optSpeechUnformattedData As Boolean
    Public optXPLook As Boolean

    Public optLogFormula As Boolean
    Public optLogProcError As Boolean
    Public optLogVSTHeader As Boolean
    Public optLogImportExport As Boolean

    Public optAutoComplete As Boolean
    ''' <summary>
    ''' Like optBadModalities, GetOptions keeps this in 0 to 2 and resets other stored values to 0.
    ''' </summary>
    Public optAutoCompleteStyle As Short
    Public optFormulaOnCell As Boolean
    Public optOptionBase As Boolean
    Public optFullExMsg As Boolean
    Public optVSTStart As VSTStart

    Public optCheckOnClickVariable As Boolean
    Public optCheckOnClickStatistic As Boolean
    Public optPinFormattedData As Boolean

    Public optToolbarViewStyle As Infragistics.Win.UltraWinToolbars.ToolbarStyle
    Public optSetDefaultTabStop As Boolean
    Public optActivateChangedDocument As Boolean
    Public optMDIList As Boolean

    Public optAppend2Log As Boolean
    Public optResetPointChart As Boolean
    Public optAutoAddColumn As Boolean
    Public optChartTipName As Boolean
    Public optChartTipValue As Boolean
    Public optChartMousePointerCross As Boolean
    ''' <summary>
    ''' GetOptions keeps both menu limits in 1 to 24. A stored MRU count outside that range becomes
    ''' 4, and a window-list count outside it becomes 10.
    ''' </summary>
    Public optMaxMRUItems As Integer
    Public optMaxWindowsMenuItems As Integer

    Public optInfoBulle As Boolean

    Public optPrintSmart As Boolean

    ''' <summary>
    ''' Wave file paths passed to PlaySound; each is read next to the optNotification flag of the
    ''' same name, and that flag decides whether the sound plays.
    ''' </summary>
    Public gsNotificationBadLevel As String
    Public gsNotificationNewLine As String
    Public gsNotificationNewPage As String
    Public gsNotificationSpeechNewLine As String
    Public gsNotificationProtected As String
    Public gsNotificationAutoAddLevel As String
    Public gsNotificationNewMessage As String
    Public gsNotificationNewReport As String

#End Region

#Region "Constantes"

    ' Structures internes
    Public Structure CustomFileOption
        ''' <summary>
        ''' Settings for one direction of file transfer; SaveOptions and OpenOptions are the two
        ''' instances that GetOptions fills from the Fixed subkey.
        ''' </summary>
        Public sFile As String
        ''' <summary>
        ''' Of these three, GetOptions reads only ColumnDelimiter from the registry; RowDelimiter
        ''' and CellDelimiter are assigned only when the Fixed read fails.
        ''' </summary>
        Public ColumnDelimiter, RowDelimiter, CellDelimiter As String
        Public Header As IncludeHeaders
        Public Selection As Boolean
        ''' <summary>
        ''' Kept in 1 to 100 by GetOptions, with 90 as both the default and the replacement for
        ''' out-of-range values.
        ''' </summary>
        Public JPEGQuality As Integer
        Public Progressive As Boolean
        Public Optimizer As Boolean
        Public GrayScale As Boolean
        Public Interlaced As Boolean
        Public Unformatted As Boolean
        Public Extension As String
    End Structure

    Public Structure FindDialogOption
        Public alMRUFind As ArrayList
        Public alMRUReplace As ArrayList
        Public ColumnDirection As Boolean
        Public CaseSensitive As Boolean
        Public WholeWord As Boolean
        Public Wildcards As Boolean
    End Structure
    Public Enum DocumentPart
        DataBook
        Chart
        Chart3D
        Report
        Sheet
        SheetOld
        ''' <summary>
        ''' None is pinned to 9 while the other members run 0 to 5, so 6 to 8 are unused and any
        ''' stored integer must use 9 for None.
        ''' </summary>
        None = 9
    End Enum

    Public Enum HelpEngine
        Help1x
        Help2x
        ''' <summary>
        ''' HelpNone is 9 while Help1x and Help2x are 0 and 1, leaving 2 to 8 unused.
        ''' </summary>
        HelpNone = 9
    End Enum

    ''' <summary>
    ''' GetOptions reads the start mode from the Advanced subkey with RestoreLatestSession as the
    ''' default, and sets NewEmptyDataBook if that section fails.
    ''' </summary>
    Public Enum VSTStart
        EmptyEnvironment
        NewEmptyDataBook
        RestoreLatestSession
        OpenExistingFile
    End Enum

    Public Enum Selection
        Sheet
        Column
        Row
        Cell
        Null
    End Enum

    Public Enum VSTResult
        None
        OK
        Cancel
        Abort
        NoSummary
        BadExtension
        NoPrintSetting
        DuplicatedName
    End Enum

    ' REGISTRATION
    Public Structure OS
        Public IsWindowsXP As Boolean
        Public IsWindows9X As Boolean

        Public Culture As CultureInfo
        Public UICulture As CultureInfo

        Public NeutralCulture As String
    End Structure

    ''' <summary>
    ''' Its Windows XP flag chooses the default toolbar style in GetOptions, so it must be filled
    ''' before GetOptions runs.
    ''' </summary>
    Public MySystem As OS
    Public CurrentHelpFile As String
    Public HelpObj As VsHelp.DExploreAppObjClass
    Public VSTElements As Elements

    ' DIRECTORY
    Public VSTDirectory As System.IO.Directory

    ' REGISTRY
    Friend VSTRootKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser
    ''' <summary>
    ''' VSTSectionKey is the path in the current user's hive, reached through VSTRootKey, below
    ''' which GetOptions opens each of its option subkeys; it must be set before GetOptions is
    ''' called.
    ''' </summary>
    Public VSTSectionKey, TemplatesFolder, MessageBeforeMainFormStart As String
    Public logfile As String
    Public mainlog As System.IO.StreamWriter
    ''' <summary>
    ''' GetOptions uses this as the default start path, and as the temp, document and start path
    ''' whenever the General section fails.
    ''' </summary>
    Private AppFolderName As String

    ''' <summary>
    ''' Edition and release start at fixed defaults here, and the license list starts empty.
    ''' </summary>
    Public CurrentEdition As GaldaNex.Library.Registration.CODE.VSTEdition = GaldaNex.Library.Registration.CODE.VSTEdition.Entreprise
    Public CurrentRelease As GaldaNex.Library.Registration.CODE.VSTRelease = GaldaNex.Library.Registration.CODE.VSTRelease.Release_2005
    Public Licenses As New ArrayList()
    Public CurrentLicense As License
    Public CurrentHelpEngine As HelpEngine = HelpEngine.Help1x

    ''' <summary>
    ''' Looks resources up under the full name of the VST type within its own assembly.
    ''' </summary>
    Public mainres As New Resources.ResourceManager(GetType(VST))
    Public gcTemporaryFiles As New Collection
    ''' <summary>
    ''' Both are filled by GetOptions from the Fixed subkey.
    ''' </summary>
    Public SaveOptions As CustomFileOption, OpenOptions As CustomFileOption
    Public FindOption As FindDialogOption
    Public fMainForm As frmMain, fSplash As frmSplash, fFindForm As frmFind
    Public ShowException As Boolean = True
#End Region

#Region "Declarations API"

    ' SHELL32.DLL
    Public Declare Sub SHAddToRecentDocs Lib "shell32.dll" (ByVal uFlags As Integer, ByVal pv_Renamed As String)
    ''' <summary>
    ''' Tells SHAddToRecentDocs that its pv argument holds a path string.
    ''' </summary>
    Public Const SHARD_PATH As Short = 2
    ''' <summary>
    ''' The predefined Win32 handle value of the current user's registry hive.
    ''' </summary>
    Public Const HKEY_CURRENT_USER As Integer = &H80000001


    Public Const VST_PROC_OUT As String = "-=-=-=-=-=-=-=-=-"
    Public Const VST_PROC_LOUT As String = ">>>>>>>>>>>>>>>>  "
    Public Const VST_PROC_ROUT As String = "  <<<<<<<<<<<<<<<<"
    Public Const VST_SUMMARY As String = "VSTSummary"
    Public Const VST_PRINT_SETTING As String = "VSTPrintSetting"


    'Spéciaux char
    Public Const NEW_BLOCK As Char = "¤"c
    ''' <summary>
    ''' Chr(12) is the ASCII form-feed character.
    ''' </summary>
    Public Const FORM_FEED As String = Chr(12)
    Public Const LEFT_CHAR As Char = "`"c
    Public Const RIGHT_CHAR As Char = "´"c

    ' Error constant
    Public Const vstErr As Integer = -2147221503
    ''' <summary>
    ''' The codes run consecutively upward from vstErr, which equals vbObjectError + 1, so all four
    ''' lie in the range Visual Basic sets aside for application-defined errors.
    ''' </summary>
    Public Const vstErr_filenoexist As Integer = -2147221502
    Public Const vstErr_LimitExceed As Integer = -2147221501
    Public Const vstErr_Exit As Integer = -2147221500

    ''' <summary>
    ''' Win32 PlaySound flags that combine with Or. SND_ASYNC returns at once while the sound plays,
    ''' and SND_NODEFAULT keeps silent when the file cannot be found.
    ''' </summary>
    Public Const SND_ASYNC As Short = &H1
    Public Const SND_LOOP As Short = &H8
    Public Const SND_NODEFAULT As Short = &H2
    Public Const SND_NOSTOP As Short = &H10
    Public Const SND_MEMORY As Short = &H4

    ''' <summary>
    ''' The same PlaySound flags under the names some dialogs use.
    ''' </summary>
    Public Class WaveXS
        Public Enum fdwSound
            ASYNC = SND_ASYNC
            NODEFAULT = SND_NODEFAULT
        End Enum
    End Class

    Public Enum SND_TYPE
        ''' <summary>
        ''' 1 Or 2 gives 3, the same flag pair SetMessage passes to PlaySound.
        ''' </summary>
        SND_WAVE = SND_ASYNC Or SND_NODEFAULT
    End Enum

    ' WINMM.DLL
    Public Declare Function PlaySound Lib "WINMM.DLL" Alias "PlaySoundA" (ByVal lpszSoundName As String, ByRef hmod As Integer, ByVal uFlags As Integer) As Integer
#End Region

#Region "Function VST"

    ''' <summary>
    ''' Builds a root node for a book in the data tree, keyed by the book's full file name and
    ''' labelled with just the file name, then fills in its sheet children. The Tag holds the book
    ''' so code can get back from a node to its form. Any exception, including one from
    ''' AddSheetTreeNodes, is posted to the Messages pane and the function returns Nothing, so
    ''' callers must check for it.
    ''' </summary>
    Public Function AddBookTreeNode(ByVal Book As frmBook) As Infragistics.Win.UltraWinTree.UltraTreeNode
        Try
            Dim bn As New Infragistics.Win.UltraWinTree.UltraTreeNode

            Dim FileName As String = Book.FileName
            With bn
                .Key = FileName
                .Text = System.IO.Path.GetFileName(FileName)
                .Tag = Book
                ' Book nodes use image index 0, while sheet nodes use 14.
                .Override.NodeAppearance.Image = 0
                .Override.LabelEdit = Infragistics.Win.DefaultableBoolean.True
            End With
            ' The node joins the tree before its children are built, so a failure while adding
            ' sheets still leaves the book node in place.
            fMainForm.treData.Nodes.Add(bn)

            AddSheetTreeNodes(bn)


            AddBookTreeNode = bn


        Catch ex As Exception
            SetMessage(ex)
            AddBookTreeNode = Nothing
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' Rebuilds the child nodes of a book node from the book's spreadsheet sheets. The node's Tag
    ''' must hold a frmBook, or the cast throws. Clearing first makes repeated calls replace the
    ''' children instead of duplicating them, so it can be called again after sheets change.
    ''' </summary>
    Public Function AddSheetTreeNodes(ByVal Node As Infragistics.Win.UltraWinTree.UltraTreeNode) As Boolean
        Dim Book As frmBook = CType(Node.Tag, frmBook)
        fMainForm.treSession.SuspendLayout()
        Node.Nodes.Clear()
        For Each s As FarPoint.Win.Spread.SheetView In Book.vspBook.Sheets
            Dim fsn As New Infragistics.Win.UltraWinTree.UltraTreeNode
            With fsn
                ' The sheet key is the book's file name with the sheet name appended directly, so
                ' C:\Data\study plus Sheet1 gives C:\Data\studySheet1, and same-named sheets in
                ' different books get different keys.
                .Key = Book.FileName & s.SheetName
                .Text = s.SheetName
                ' The tag wraps both the sheet view and its book, so a handler can reach either
                ' one from a sheet node.
                .Tag = New Sheet(s, Book)
                .Override.NodeAppearance.Image = 14
                .Override.LabelEdit = Infragistics.Win.DefaultableBoolean.True
            End With
            Node.Nodes.Add(fsn)
        Next
        fMainForm.treSession.ResumeLayout()
    End Function

    ''' <summary>
    ''' With the argument omitted an empty string is written, which clears the panel. Refresh
    ''' repaints at once, so the text shows even while the caller keeps the UI thread busy.
    ''' </summary>
    Public Function SetStatusBarMsg(Optional ByVal sMsg As String = "") As Boolean
        fMainForm.stbMain.Panels.Item("cbtStatusMsg").Text = sMsg
        fMainForm.stbMain.Refresh()
    End Function

    ''' <summary>
    ''' Reopens and activates the Messages pane even if the user closed it, then appends the
    ''' exception text. That text is the full ToString with its stack trace when optFullExMsg is
    ''' set, and only the message otherwise.
    ''' </summary>
    Public Function SetMessage(ByVal ex As Exception) As Boolean
        With fMainForm.dockManager
            CType(.ControlPanes.Item("Messages"), Infragistics.Win.UltraWinDock.DockablePaneBase).Closed = False
            .ControlPanes.Item("Messages").Activate()
        End With

        ' IIf evaluates both ex.ToString and ex.Message before choosing, so both are always
        ' computed.
        fMainForm.rtfMessages.AppendText(CStr(IIf(optFullExMsg, ex.ToString, ex.Message)).ToString & vbNewLine)
        ' SND_ASYNC plays without blocking, and SND_NODEFAULT makes a missing wave file give
        ' silence instead of the system default sound.
        If optNotificationNewMessage Then PlaySound(gsNotificationNewMessage, 1, SND_ASYNC Or SND_NODEFAULT)
    End Function

    ''' <summary>
    ''' Same pane handling and sound as the exception overload, but the given text is appended as
    ''' is.
    ''' </summary>
    Public Function SetMessage(ByVal Message As String) As Boolean
        With fMainForm.dockManager
            CType(.ControlPanes.Item("Messages"), Infragistics.Win.UltraWinDock.DockablePaneBase).Closed = False
            .ControlPanes.Item("Messages").Activate()
        End With
        fMainForm.rtfMessages.AppendText(Message & vbNewLine)
        If optNotificationNewMessage Then PlaySound(gsNotificationNewMessage, 1, SND_ASYNC Or SND_NODEFAULT)
    End Function


    ''' <summary>
    ''' Loads user options from the subkeys under VSTSectionKey in the current user's hive. Each
    ''' subkey is read in its own Try, so a failure in one leaves the others untouched and only that
    ''' section takes the defaults in its Catch. CreateSubKey opens the key or creates it when
    ''' absent, so on a first run every value comes from the default passed to GetValue.
    ''' </summary>
    Public Sub GetOptions()
        Try
            Using OptKey As Microsoft.Win32.RegistryKey = VSTRootKey.CreateSubKey(VSTSectionKey & "\Advanced")
            ' GetValue returns an Object that is converted implicitly on assignment; a stored
            ' value that cannot be converted throws and sends the whole section to its Catch.
            optVSTStart = OptKey.GetValue("VSTStart", VSTStart.RestoreLatestSession)
            optFullExMsg = OptKey.GetValue("FullExMsg", True)
            optCheckOnClickVariable = OptKey.GetValue("CheckOnClickVariable", False)
            optCheckOnClickStatistic = OptKey.GetValue("CheckOnClickStatistic", False)
            optPinFormattedData = OptKey.GetValue("PinFormattedData", False)
            ' The default toolbar style depends on MySystem.IsWindowsXP, so that flag must be set
            ' before this runs.
            If MySystem.IsWindowsXP Then
                optToolbarViewStyle = OptKey.GetValue("ToolbarViewStyle", 2)
            Else
                optToolbarViewStyle = OptKey.GetValue("ToolbarViewStyle", 0)
            End If

            optSetDefaultTabStop = OptKey.GetValue("SetDefaultTabStop", True)
            optActivateChangedDocument = OptKey.GetValue("ActivateChangedDocument", False)
            optMDIList = OptKey.GetValue("MDIList", False)
            optAppend2Log = OptKey.GetValue("Append2Log", True)
            optResetPointChart = OptKey.GetValue("ResetPointChart", False)
            optSpeechUnformattedData = OptKey.GetValue("SpeechUnformattedData", False)
            optXPLook = OptKey.GetValue("XPLook", True)
            optVoiceVolume = OptKey.GetValue("VoiceVolume", 100)
            ' For example, a stored 150 or -5 becomes 100.
            If optVoiceVolume < 0 Or optVoiceVolume > 100 Then optVoiceVolume = 100
            End Using
        Catch ex As Exception
            ' The Catch writes to the Messages pane through fMainForm, so the main form must
            ' already exist when any read fails.
            SetMessage("Error on - GetOptions \Advanced -")
            SetMessage(ex)
            optVSTStart = VSTStart.NewEmptyDataBook
            optSpeechUnformattedData = False
            optFullExMsg = True
            optCheckOnClickVariable = False
            optCheckOnClickStatistic = False
            optPinFormattedData = False ' Test Only
            optToolbarViewStyle = 0
            If MySystem.IsWindowsXP = True Then optToolbarViewStyle = 2
            optSetDefaultTabStop = True
            optActivateChangedDocument = False
            optMDIList = False
            optAppend2Log = True
            optResetPointChart = False
            optXPLook = True
            optVoiceVolume = 100
        End Try

        Try
            Using VarKey As Microsoft.Win32.RegistryKey = VSTRootKey.CreateSubKey(VSTSectionKey & "\Session")
            ' Session values are kept in a subkey of their own, and the right-pane detail list
            ' defaults to a fixed 12-character string.
            optRightPaneDetailList = VarKey.GetValue("RightPaneDetailList", "111100000000")
            optRightPaneVisible = VarKey.GetValue("RightPaneVisible", True)
            optRightPaneDetailView = VarKey.GetValue("RightPaneDetailView", View.Details)
            optSessionComments = VarKey.GetValue("SessionComments", "")
            optSessionKeywords = VarKey.GetValue("SessionKeywords", "")
            optSessionSubject = VarKey.GetValue("SessionSubject", "")
            optSessionTitle = VarKey.GetValue("SessionTitle", "")
            End Using
        Catch ex As Exception
            SetMessage("Error on - GetOptions \Fixed -")
            SetMessage(ex)


            ' Only the three right-pane values get defaults here; the session title, subject,
            ' keywords and comments keep whatever they held before.
            optRightPaneVisible = True
            optRightPaneDetailList = "111100000000"
            optRightPaneDetailView = View.Details

        End Try
        Try
            Using OptKey As Microsoft.Win32.RegistryKey = VSTRootKey.CreateSubKey(VSTSectionKey & "\Fixed")
            ' Header modes are stored as integers and converted to IncludeHeaders; export defaults
            ' to 3 and import to 0.
            SaveOptions.Header = OptKey.GetValue("HeaderExport", 3)
            SaveOptions.Selection = OptKey.GetValue("SelectionExport", False)
            SaveOptions.JPEGQuality = OptKey.GetValue("JPEGQualityExport", 90)
            ' For example, a stored 0 or 120 becomes 90.
            If SaveOptions.JPEGQuality < 1 Or SaveOptions.JPEGQuality > 100 Then SaveOptions.JPEGQuality = 90
            SaveOptions.ColumnDelimiter = OptKey.GetValue("ColumnDelimiterExport", ";")
            SaveOptions.Progressive = OptKey.GetValue("ProgressiveExport", False)
            SaveOptions.Optimizer = OptKey.GetValue("OptimizerExport", False)
            SaveOptions.GrayScale = OptKey.GetValue("GrayScaleExport", False)
            OpenOptions.Header = OptKey.GetValue("HeaderImport", 0)
            OpenOptions.ColumnDelimiter = OptKey.GetValue("ColumnDelimiterImport", ";")

            End Using
        Catch ex As Exception
            SetMessage("Error on - GetOptions \Fixed -")
            SetMessage(ex)

            SaveOptions.Header = 0
            SaveOptions.Selection = False
            SaveOptions.JPEGQuality = 90
            SaveOptions.ColumnDelimiter = ";"
            SaveOptions.RowDelimiter = ""
            SaveOptions.CellDelimiter = ""
            SaveOptions.Progressive = False
            SaveOptions.Optimizer = False
            SaveOptions.GrayScale = False
            OpenOptions.Header = 0
            OpenOptions.ColumnDelimiter = ";"
            OpenOptions.RowDelimiter = ""
            OpenOptions.CellDelimiter = ""
        End Try

        Try
            Using OptKey As Microsoft.Win32.RegistryKey = VSTRootKey.CreateSubKey(VSTSectionKey & "\Edit")
            optBadModalities = OptKey.GetValue("BadModalities", 0)
            ' Only 0, 1 and 2 are accepted; a stored 3, for example, is reset to 0.
            If optBadModalities < 0 Or optBadModalities > 2 Then optBadModalities = 0
            optAutoComplete = OptKey.GetValue("AutoComplete", False)
            optOptionBase = OptKey.GetValue("OptionBase", False)
            optAutoAddColumn = OptKey.GetValue("AutoAddColumn", False)
            optChartTipName = OptKey.GetValue("ChartTipName", True)
            optChartTipValue = OptKey.GetValue("ChartTipValue", True)
            optChartMousePointerCross = OptKey.GetValue("ChartMousePointerCross", True)
            optAutoCompleteStyle = OptKey.GetValue("AutoCompleteStyle", 0)
            If optAutoCompleteStyle < 0 Or optAutoCompleteStyle > 2 Then optAutoCompleteStyle = 0
            End Using
        Catch ex As Exception
            SetMessage("Error on - GetOptions \Edit -")
            SetMessage(ex)

            optBadModalities = 0
            optAutoComplete = False
            optAutoAddColumn = False
            optChartTipName = True
            optChartTipValue = True
            optChartMousePointerCross = True
            optOptionBase = False
            optAutoCompleteStyle = 0
        End Try


        Try
            Using OptKey As Microsoft.Win32.RegistryKey = VSTRootKey.CreateSubKey(VSTSectionKey & "\Output")
            optLogImportExport = OptKey.GetValue("LogImportExport", False)
            optReportRTF = OptKey.GetValue("OutputRTF", True)
            optLogFormula = OptKey.GetValue("LogFormula", False)
            optLogProcError = OptKey.GetValue("LogProcError", False)
            optLogVSTHeader = OptKey.GetValue("LogVSTHeader", True)
            End Using
        Catch ex As Exception
            SetMessage("Error on - GetOptions \Output -")
            SetMessage(ex)

            optLogImportExport = False
            optReportRTF = True
            optLogFormula = False
            optLogProcError = False
            optLogVSTHeader = True
        End Try

        ' The default main window leaves a margin of one sixteenth of the screen width on the left
        ' and right and one twelfth of the height above and below. On a 1024 by 768 screen the
        ' sizes are 896 and 640 and the top-left corner is at 64, 64, since 64 + 896 + 64 = 1024
        ' and 64 + 640 + 64 = 768.
        Dim ratiox As Double = 1 / 16
        Dim ratioy As Double = 1 / 12
        Dim r As System.Drawing.Rectangle = Screen.PrimaryScreen.Bounds()

        Dim mainheightmax As Integer = CInt(r.Width * (1 - 2 * ratiox))
        Dim mainwidthmax As Integer = CInt(r.Height * (1 - 2 * ratioy))
        Dim mainxmin As Integer = CInt(r.Width * ratiox)
        Dim mainymin As Integer = CInt(r.Height * ratioy)

        Try
            Using OptKey As Microsoft.Win32.RegistryKey = VSTRootKey.CreateSubKey(VSTSectionKey & "\General")
            optFormattedData = OptKey.GetValue("FormattedData", True)

            optInfoBulle = OptKey.GetValue("InfoBulle", False)
            optMaxMRUItems = OptKey.GetValue("MaxMRUItems", 4)
            If optMaxMRUItems < 1 Or optMaxMRUItems > 24 Then optMaxMRUItems = 4
            optMaxWindowsMenuItems = OptKey.GetValue("MaxWindowsMenuItems", 10)
            If optMaxWindowsMenuItems < 1 Or optMaxWindowsMenuItems > 24 Then optMaxWindowsMenuItems = 10


            optMainWindowState = OptKey.GetValue("MainWindowState", FormWindowState.Maximized)
            ' The default width is the value computed from the screen width and the default height
            ' is the value computed from the screen height, 896 and 640 on a 1024 by 768 screen.
            optMainWidth = OptKey.GetValue("MainWidth", mainheightmax)
            optMainHeight = OptKey.GetValue("MainHeight", mainwidthmax)
            optMainX = OptKey.GetValue("MainX", mainxmin)

            optMainY = OptKey.GetValue("MainY", mainymin)
            optTmpPath = OptKey.GetValue("TmpPath", IO.Path.GetTempPath)
            ' A trailing separator is dropped, so C:\Temp\ becomes C:\Temp. The GetTempPath
            ' fallback keeps its trailing separator, so callers cannot rely on either form.
            If Right(optTmpPath, 1) = IO.Path.DirectorySeparatorChar Then optTmpPath = IO.Path.GetDirectoryName(optTmpPath)
            If Not IO.Directory.Exists(optTmpPath) Then optTmpPath = IO.Path.GetTempPath()

            optDocPath = OptKey.GetValue("DocPath", Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments))
            ' A stored document folder that no longer exists is replaced by the user's My
            ' Documents folder.
            If Not IO.Directory.Exists(optDocPath) Then optDocPath = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)

            ' Unlike the temp and document paths, the start path is not checked for existence.
            optStartPath = OptKey.GetValue("StartPath", AppFolderName)


            End Using
        Catch ex As Exception
            SetMessage("Error on - GetOptions \General -")
            SetMessage(ex)

            optFormattedData = True
            optInfoBulle = False
            optMaxMRUItems = 5
            optMaxWindowsMenuItems = 10
            optMainWindowState = FormWindowState.Maximized
            optMainWidth = mainheightmax
            optMainHeight = mainwidthmax
            optMainX = mainxmin
            optMainY = mainymin
            ' When this section fails, the temp, document and start paths all fall back to
            ' AppFolderName.
            optTmpPath = AppFolderName
            optDocPath = AppFolderName
            optStartPath = AppFolderName
        End Try


        Try
            Using OptKey As Microsoft.Win32.RegistryKey = VSTRootKey.CreateSubKey(VSTSectionKey & "\Formula")
            optFormulaOnCell = OptKey.GetValue("FormulaOnCell", False)
            End Using
        Catch ex As Exception
            SetMessage("Error on - GetOptions \Formula -")
            SetMessage(ex)

            optFormulaOnCell = True
        End Try

        Try
            Using OptKey As Microsoft.Win32.RegistryKey = VSTRootKey.CreateSubKey(VSTSectionKey & "\PrinterSettings")
            optPrintSmart = OptKey.GetValue("PrintSmart", False)
            End Using
        Catch ex As Exception
            SetMessage("Error on - GetOptions \PrinterSettings -")
            SetMessage(ex)
            optPrintSmart = False
        End Try


        Try
            Using OptKey As Microsoft.Win32.RegistryKey = VSTRootKey.CreateSubKey(VSTSectionKey & "\Notification")
            optNotificationProtected = OptKey.GetValue("ProtectedNotification", False)
            optNotificationNewLine = OptKey.GetValue("NewLineNotification", True)
            optNotificationNewPage = OptKey.GetValue("NewPageNotification", False)
            optNotificationSpeechNewLine = OptKey.GetValue("SpeechNewLineNotification", False)
            optNotificationAutoAddLevel = OptKey.GetValue("AutoAddLevelNotification", False)
            optNotificationNewMessage = OptKey.GetValue("NewMessageNotification", True)
            optNotificationNewReport = OptKey.GetValue("NewReportNotification", False)
            optNotificationBadLevel = OptKey.GetValue("BadLevelNotification", True)

            gsNotificationProtected = OptKey.GetValue("ProtectedNotificationWave", "")
            ' The default wave files sit in a media folder under the application's startup
            ' directory.
            gsNotificationNewLine = OptKey.GetValue("NewLineNotificationWave", Application.StartupPath & "\media\newline.wav")
            gsNotificationNewPage = OptKey.GetValue("NewPageNotificationWave", Application.StartupPath & "\media\newpage.wav")
            gsNotificationSpeechNewLine = OptKey.GetValue("SpeechNewLineNotificationWave", "")
            gsNotificationAutoAddLevel = OptKey.GetValue("AutoAddLevelNotificationWave", "")
            gsNotificationNewMessage = OptKey.GetValue("NewMessageNotificationWave", Application.StartupPath & "\media\newmessage.wav")
            gsNotificationNewReport = OptKey.GetValue("NewReportNotificationWave", "")
            gsNotificationBadLevel = OptKey.GetValue("BadLevelNotificationWave", Application.StartupPath & "\media\badlevel.wav")
            End Using
        Catch ex As Exception
            SetMessage("Error on - GetOptions \Notification -")
            SetMessage(ex)

            ' The Catch resets only the eight flags; the wave paths keep whatever they held
            ' before.
            optNotificationProtected = False
            optNotificationNewLine = True
            optNotificationNewPage = False
            optNotificationSpeechNewLine = False
            optNotificationAutoAddLevel = False
            optNotificationNewMessage = True
            optNotificationNewReport = False
            optNotificationBadLevel = True


        End Try

    End Sub

    ''' <summary>
    ''' Returns True when more than one process has this process's name, which the existing comment
    ''' takes as another copy running. A single match gives UBound 0 and so False.
    ''' </summary>
    Private Function PrevInstance() As Boolean

        Dim myProcesses As Process()
        myProcesses = Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName)

        'UBound for arrays is zero-based, not 1-based as you might expect,
        'so to see if there are at least 2 references to our process (which
        'indicates another instance is running), compare against 0
        If UBound(myProcesses) > 0 Then
            Return True
        Else
            Return False
        End If

    End Function

#End Region

End Module
