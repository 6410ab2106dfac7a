' Shared declarations and helpers for the program's workbooks: constants, enums and structures,
' plus routines that keep the FarPoint Spread sheets and columns, the session tree, the right-hand
' list view, list and combo boxes, help, clipboard and registry settings in step. Sheet, column
' and row moves change the Spread model first. Most then mark the owning book changed with
' SetChange, and all of them rebuild the list view through UpdateRightPane, which reads the tree's
' active node and the controls of the global fMainForm. A name clash is settled by appending a
' free suffix from SheetGetFreeSuffixe or ColumnGetFreeSuffixe. The shared ArrayLists of
' distributions, statistics, cultures, events and decimal counts are filled by their Initialize
' functions, whose flags report a fill that succeeded. SetOptions writes the option variables back
' to the registry, one group per subkey.
Imports System.IO
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinToolbars
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model


Public Module STAT
#Region "Const and Type declaration"

    'Spread declaration
    Public Const VST_MAX_MULTIPLIER As Integer = 999
    Public Const VST_MAXZOOMFACTOR As Single = 9.0!
    Public Const VST_MINZOOMFACTOR As Single = 0.1!
    Public Const VST_COLHEADERWIDTH As Short = 64
    Public Const VST_ROWHEADERWIDTH As Short = 16

    Public Const VST_MAX_CAH As Short = 200
    Public Const VST_MAX_KENDALL As Short = 1500

    Public Const VST_MAXMRUCOUNT As Short = 255
    Public Const VST_MAXCHI2CNT As Short = 32
    Public Const VST_MAX_RESIDUALPLOT As Short = 32
    Public Const VST_MAX_ROWHEIGHT As Short = 255
    Public Const VST_MAX_COLWIDTH As Short = 99
    Public Const VST_MAXLEVELCOUNT As Short = 1024
    Public Const VST_MAXRECENTFILESCOUNT As Short = 1024
    Public Const VST_MAXGROUPBAR As Short = 15
    Public Const VST_HEADERFOOTERMAXLINE As Short = 15
    Public Const VST_MAXSORTKEY As Integer = 255


    Public Const MAXLINECOUNT As Short = 50

    'String prefix for the colgridtext
    Public Const PREFIX_TEXT As Char = "$"c
    ''' <summary>
    ''' These marks are the same characters GetColumnText puts before a column label: $ text, #
    ''' number, ¤ combo-box factor, ~ date-time, % percent, £ currency, ‡ general, and a blank when
    ''' the column has no cell type.
    ''' </summary>
    Public Const PREFIX_NUMBER As Char = "#"c
    Public Const PREFIX_FACTOR As Char = "¤"c
    Public Const PREFIX_DATETIME As Char = "~"c
    Public Const PREFIX_PERCENT As Char = "%"c
    Public Const PREFIX_CURRENCY As Char = "£"c
    Public Const PREFIX_NOTHING As Char = " "c
    Public Const PREFIX_GENERAL As Char = "‡"c

#Region " ODBC Databases "

    ''' <summary>
    ''' Database type names, all but the two Access entries ending in a semicolon; gsMSACCESS2000 is
    ''' empty.
    ''' </summary>
    Public Const gsMSACCESS As String = "Access"
    Public Const gsMSACCESS2000 As String = ""
    Public Const gsDBASEIII As String = "Dbase III;"
    Public Const gsDBASEIV As String = "Dbase IV;"
    Public Const gsDBASE5 As String = "Dbase 5.0;"
    Public Const gsFOXPRO20 As String = "FoxPro 2.0;"
    Public Const gsFOXPRO25 As String = "FoxPro 2.5;"
    Public Const gsFOXPRO26 As String = "FoxPro 2.6;"
    Public Const gsFOXPRO30 As String = "FoxPro 3.0;"
    Public Const gsPARADOX3X As String = "Paradox 3.x;"
    Public Const gsPARADOX4X As String = "Paradox 4.x;"
    Public Const gsPARADOX5X As String = "Paradox 5.x;"
    Public Const gsBTRIEVE As String = "Btrieve;"
    Public Const gsEXCEL30 As String = "Excel 3.0;"
    Public Const gsEXCEL40 As String = "Excel 4.0;"
    Public Const gsEXCEL50 As String = "Excel 5.0;"
    Public Const gsEXCEL2000 As String = "Excel 8.0;"
    Public Const gsLOTUSWK1 As String = "Lotus WK1;"
    Public Const gsLOTUSWK3 As String = "Lotus WK3;"
    Public Const gsLOTUSWK4 As String = "Lotus WK4;"
    Public Const gsTEXTFILES As String = "Text;"
    Public Const gsSQLDB As String = "ODBC;"
#End Region

    Public Const cdlCancel As Short = 32755

    ''' <summary>
    ''' Standard Windows message codes for mouse and key messages, with the MK_ flags that report
    ''' held buttons; WM_MOUSEFIRST and WM_MOUSELAST bound the mouse range 0x200 to 0x209, so a
    ''' range test on them covers every mouse message listed.
    ''' </summary>
    Public Const WM_MOUSEFIRST As Short = &H200S
    Public Const WM_MOUSEMOVE As Short = &H200S
    Public Const WM_LBUTTONDOWN As Short = &H201S
    Public Const WM_LBUTTONUP As Short = &H202S
    Public Const WM_LBUTTONDBLCLK As Short = &H203S
    Public Const WM_RBUTTONDOWN As Short = &H204S
    Public Const WM_RBUTTONUP As Short = &H205S
    Public Const WM_RBUTTONDBLCLK As Short = &H206S
    Public Const WM_MBUTTONDOWN As Short = &H207S
    Public Const WM_MBUTTONUP As Short = &H208S
    Public Const WM_MBUTTONDBLCLK As Short = &H209S
    Public Const WM_MOUSELAST As Short = &H209S
    Public Const MK_LBUTTON As Short = &H1S
    Public Const MK_MBUTTON As Short = &H10S
    Public Const MK_RBUTTON As Short = &H2S

    Public Const WM_KEYDOWN As Short = &H100S
    Public Const WM_KEYUP As Short = &H101S

    ''' <summary>
    ''' Windows virtual-key codes for Escape, Shift and Ctrl.
    ''' </summary>
    Public Const VK_ESCAPE As Short = &H1BS
    Public Const VK_SHIFT As Short = &H10S
    Public Const VK_CONTROL As Short = &H11S

    ''' <summary>
    ''' HTML Help command codes: show a topic, or show text in a pop-up.
    ''' </summary>
    Public Const HH_DISPLAY_TOPIC As Short = &H0S
    Public Const HH_DISPLAY_TEXT_POPUP As Short = &H1S

    Public Const HH_TP_HELP_CONTEXTMENU As Short = &H10S


    ''' <summary>
    ''' Flags for the Windows folder-browse dialog; each is its own bit, so several are combined
    ''' with Or, e.g. BIF_RETURNONLYFSDIRS Or BIF_EDITBOX = 17.
    ''' </summary>
    Public Const BIF_RETURNONLYFSDIRS As Short = 1
    Public Const BIF_DONTGOBELOWDOMAIN As Short = 2
    Public Const BIF_STATUSTEXT As Short = 4
    Public Const BIF_RETURNFSANCESTORS As Short = 8
    Public Const BIF_EDITBOX As Short = 16
    Public Const BIF_VALIDATE As Short = 32

    ''' <summary>
    ''' The browse-target flags sit on high bits (4096, 8192, 16384), apart from the option bits
    ''' above, so they combine freely with them.
    ''' </summary>
    Public Const BIF_BROWSEFORCOMPUTER As Short = 4096
    Public Const BIF_BROWSEFORPRINTER As Short = 8192
    Public Const BIF_BROWSEINCLUDEFILES As Short = 16384

    Public Enum CBOElementName
        ColumnCellType
        PrintInfo
    End Enum


    ''' <summary>
    ''' Each value is a single bit from 1 to 64, so one value can ask for several computations at
    ''' once, e.g. vstMEAN Or vstStdDev = 10.
    ''' </summary>
    Public Enum FntCompute
        vstCount = 1
        vstMEAN = 2
        vstSum = 4
        vstStdDev = 8
        vstVAR = 16
        vstMIN = 32
        vstMAX = 64
    End Enum

    Public Enum Hypothesis
        Null = 1
        Alternative = 2
    End Enum

    Public Enum ElementCategory
        Math = 1
        Stat = 2
        Information = 3
        Financial = 4
        Text = 5

        Arithmetic = 6
        Comparison = 7
        Logic = 8
    End Enum

    Public Enum ElementNature
        Functions = 1
        Operators = 2
        Constants = 3
    End Enum


    ''' <summary>
    ''' All is 3, which equals Main Or Supp, so a bit test against Main or Supp also accepts All.
    ''' </summary>
    Public Enum SelectPoint
        None = 0
        Main = 1
        Supp = 2
        All = 3
    End Enum

    ''' <summary>
    ''' The text file the analysis engines write their report to.
    ''' </summary>
    Public VSTOutput As StreamWriter

    ''' <summary>
    ''' PlaySound flags: play the file in the background, with no default sound.
    ''' </summary>
    Public Enum SoundMode
        PlayFileThread = VST.SND_ASYNC Or VST.SND_NODEFAULT
    End Enum

    Public Enum ActionFind
        vstFind = 0
        vstNext = 1
        vstReplace = 2
        vstGoto = 3
    End Enum

    Public Enum MarginWordWrap
        NoWrap = 0
        WrapToWindow = 1
    End Enum

    Public Enum DataEffects
        None = 0
        Copy = 1
        Move = 2
        Clear = 3
        Delete = 4
        Transpose = 5
        Stack = 6
        Unstack = 7
    End Enum

    ''' <summary>
    ''' Each type is its own bit so a set of accepted types fits in one value; All sums every bit, 1
    ''' + 2 + ... + 512 = 1023. ColumnMove tests a column against such a set with And.
    ''' </summary>
    Public Enum ColumnType
        None = 1
        Text = 2
        Number = 4
        Factor = 8
        DateTime = 16
        Percent = 32
        Currency = 64
        General = 128
        Empty = 256
        Other = 512
        All = None Or Text Or Number Or Factor Or DateTime Or Percent Or Currency Or General Or Empty Or Other
    End Enum

    Public Enum SelectedSheet
        None = -1
        FirstSheet = 0
        ActiveSheet = 1
    End Enum

    Public Enum EditEnterAction
        MoveToNextColumn  '= 0
        MoveToNextColumnFirstRow '= 1
        MoveToNextColumnWrap '= 2
        MoveToNextRow '= 3
        MoveToNextRowFirstColumn '= 4
        MoveToNextRowWrap '= 5
        MoveToPreviousColumn '= 6
        MoveToPreviousColumnWrap '= 7
        MoveToPreviousRow '= 8
        MoveToPreviousRowWrap '= 9
        StartEditing '= 10
        StopEditing '= 11
    End Enum

    Public Enum Tails
        OneTailed = 1
        TwoTailed
    End Enum

    Public Enum AlternativeHypothesis
        TwoSided = 1
        RightSided
        LeftSided
    End Enum

    Public Enum CommonEvent
        autolevel = 1
        newline
        newmessage
        newreport
        speech
        badlevel
        protect
        newpage
    End Enum

    ''' <summary>
    ''' InitializeStatistic builds the shared Statistics list from these values, but not from all of
    ''' them: NERR, SUMWGT and QRANGE are not added.
    ''' </summary>
    Public Enum CommonStatistic
        CSS = 1
        CV = 2
        KURT = 3
        MAX = 4
        MEAN = 5
        HMEAN = 6
        GMEAN = 7
        MIN = 8
        MODE = 9
        NOBS = 10
        N = 11
        NMISS = 12
        NERR = 13
        RANGE = 14
        SKEW = 15
        STDDEV = 16
        STDERR = 17
        SUM = 18
        SUMWGT = 19
        USS = 20
        VAR = 21
        MEDIAN = 22
        P1 = 23
        P5 = 24
        P10 = 25
        P90 = 26
        P95 = 27
        P99 = 28
        Q1 = 29
        Q3 = 30
        QRANGE = 31
        STDDEVP = 32
        VARP = 33
    End Enum

    ''' <summary>
    ''' InitializeDistribution adds one Distribution per value in its own order (F comes right after
    ''' Gamma), so a position in the Distributions list is not this value minus one.
    ''' </summary>
    Public Enum DistributionFunction
        Beta = 1
        Binomial = 2
        ChiSquare = 3
        Exponential = 4
        Gamma = 5
        Geometric = 6
        Gumbel = 7
        HyperGeometric = 8
        LogNormal = 9
        NegativeBinomial = 10
        Normal = 11
        Poisson = 12
        t = 13
        Weibull = 14
        F = 15
    End Enum

    Public Enum PropertyBookPaneIndex
        None = -1
        CellType = 0
        ColumnFormat = 1
        ColumnHeader = 2
        RowFormat = 3
        RowHeader = 4
        SheetFormat = 5
        PrintInfo = 6
        TabStrip = 7
    End Enum


#Region " ----- Defined Structures ----- "
    ''' <summary>
    ''' Four 32-bit integers in left, top, right, bottom order, the layout of the Win32 RECT
    ''' structure.
    ''' </summary>
    Structure RECT
        Dim iLeft As Integer
        Dim iTop As Integer
        Dim iRight As Integer
        Dim iBottom As Integer
    End Structure

    Public Structure SERIE
        Dim i As Variable
        Dim j As Variable
    End Structure

    ''' <summary>
    ''' Settings of one multivariate run; iprint and jprint take SelectPoint values, and metric and
    ''' linkage take the Clustering measure and linkage types.
    ''' </summary>
    Public Structure MVAInfo
        Dim ni As Integer
        Dim nj As Integer
        Dim nip As Integer
        Dim njp As Integer
        Dim nis As Integer
        Dim njs As Integer
        Dim nf As Integer
        Dim sum As Double
        Dim hpv As Integer
        Dim iprint As STAT.SelectPoint
        Dim jprint As STAT.SelectPoint
        Dim rnames() As String
        Dim cnames() As String
        Dim ndim As Integer
        Dim nfin As Integer
        Dim bhisto As Boolean
        Dim bclass As Boolean
        Dim btree As Boolean
        Dim metric As Clustering.MetricMeasure
        Dim linkage As Clustering.LinkageMethod
        Dim savecluster As Boolean
        Dim nbcluster As Integer
        Dim sumval As Double
    End Structure

#End Region

    ''' <summary>
    ''' The ODBC installer function that opens the data source administrator dialog, owned by the
    ''' given window handle.
    ''' </summary>
    Public Declare Function SQLManageDataSources Lib "ODBCCP32.DLL" (ByVal hWnd As Integer) As Integer
    ''' <summary>
    ''' Bound to the ANSI entry point sndPlaySoundA, so the sound name is marshalled as an ANSI
    ''' string.
    ''' </summary>
    Public Declare Function sndPlaySound Lib "WINMM.DLL" Alias "sndPlaySoundA" (ByVal lpszSoundName As String, ByVal uFlags As Integer) As Integer
    ''' <summary>
    ''' Win32 clipboard calls: OpenClipboard must succeed before EmptyClipboard, and CloseClipboard
    ''' releases the clipboard for other programs.
    ''' </summary>
    Public Declare Function EmptyClipboard Lib "user32" () As Integer
    Public Declare Function OpenClipboard Lib "user32" (ByVal hWnd As Integer) As Integer
    Public Declare Function CloseClipboard Lib "user32" () As Integer

    ''' <summary>
    ''' Puts a rich text box's selection on the clipboard as RTF and text. The box's own Cut and Copy
    ''' add a System.String format, which Mono marks serializable and then reads another program's
    ''' text in as serialized data.
    ''' </summary>
    Public Sub CopySelection(ByVal Box As RichTextBox)
        Dim data As New DataObject(DataFormats.Rtf, BoxRtf(Box, True))
        ' autoConvert False stores the text under the Text format alone, so no further text
        ' formats are derived from it.
        data.SetData(DataFormats.Text, False, Box.SelectedText)
        ' The single-argument SetDataObject leaves the data on the clipboard only while the
        ' program runs.
        Clipboard.SetDataObject(data)
    End Sub

    ''' <summary>
    ''' The box's RTF, or its selection's. Mono writes a character above U+00FF as \' and its whole
    ''' hex code (\'2014 for "—"), which reads back as \'20 and "14"; each one, taken in turn from
    ''' the box's text, is written here as \uN? (N its code as a signed 16-bit number) instead.
    ''' </summary>
    Public Function BoxRtf(ByVal Box As RichTextBox, Optional ByVal Selected As Boolean = False) As String
        ' The RTF and the plain text come from the same source, selection or whole box, so the
        ' wide characters met in the text appear in the same order as their escapes in the RTF.
        Dim Rtf As String = If(Selected, Box.SelectedRtf, Box.Rtf)
        Dim Out As New System.Text.StringBuilder
        ' At is how much of the RTF has been copied to Out so far; Found is where the escape for
        ' the current character starts.
        Dim At As Integer = 0, Found As Integer
        For Each c As Char In If(Selected, Box.SelectedText, Box.Text)
            ' Characters up to U+00FF already have a normal two-digit escape and need no change.
            If AscW(c) <= &HFF Then Continue For
            ' The search starts at At, so each escape is matched once and in order. It is ordinal,
            ' so it finds only an escape spelled as Hex spells it: upper-case digits, no leading
            ' zeros, e.g. 2014 for an em dash.
            Found = Rtf.IndexOf("\'" & Hex(AscW(c)), At, StringComparison.Ordinal)
            ' When an escape isn't found the loop stops, and the rest of the RTF from At on is
            ' copied unchanged by the final Append.
            If Found < 0 Then Exit For
            Out.Append(Rtf, At, Found - At).Append("\u").Append(If(AscW(c) > 32767, AscW(c) - 65536, AscW(c))).Append("?")
            ' Skips the two characters \' plus the hex digits, e.g. 2 + 4 for \'2014, so no part
            ' of the old escape reaches the output.
            At = Found + 2 + Hex(AscW(c)).Length
        Next
        ' Whatever follows the last converted escape is copied as it stands; with no wide
        ' characters the whole RTF comes back unchanged.
        Return Out.Append(Rtf, At, Rtf.Length - At).ToString
    End Function


    Public gcolMRUFind As New Collection
    Public gcolMRUReplace As New Collection
    Private Enum FileData
        Created
        Modified
        Size
    End Enum

    Public gShowFormulaOption As Boolean

    ''' <summary>
    ''' Apart from m_SessionImageListInitialized, each flag becomes True only when its Initialize
    ''' function below has filled the matching list without an exception; the read-only properties
    ''' further down expose them.
    ''' </summary>
    Private m_DistributionActivated As Boolean
    Private m_CultureInfoActivated As Boolean
    Private m_StatisticActivated As Boolean
    Private m_DigitsAfterDecimalActivated As Boolean
    Private m_EventActivated As Boolean
    Private m_SessionImageListInitialized As Boolean


    Public Enum HelpTab
        Contents = 0
        Index = 1
        Search = 2
        IndexResults = 3
        SearchResults = 4
    End Enum

#End Region

#Region " Miscellaneous functions "

#Region " Help Context "
    ''' <summary>
    ''' Help1x shows the topic with the WinForms Help class and CurrentHelpFile; Help2x hands it to
    ''' DisplayHelp. No Return is reached, so the result is always False.
    ''' </summary>
    Public Function ShowHelpTopic(ByVal frm As Form, ByVal topic As String) As Boolean
        Select Case CurrentHelpEngine
            Case HelpEngine.Help1x
                Help.ShowHelp(frm, CurrentHelpFile, topic)
            Case HelpEngine.Help2x
                DisplayHelp(topic)
        End Select
    End Function

    Public Function DisplayHelp(ByVal topic As String) As Boolean
        If CurrentHelpEngine <> HelpEngine.Help2x Then Return False

        Dim URL As String = "ms-help://" + CurrentHelpFile + "/" & CurrentHelpFile & "/" & topic
        HelpObj.DisplayTopicFromURL(URL)
        HelpObj.SyncContents(URL)
    End Function

    ''' <summary>
    ''' Help1x serves only Contents, Index and Search; IndexResults and SearchResults do nothing
    ''' there. Help2x first shows the collection's index.html and then opens the pane asked for.
    ''' </summary>
    Public Function DisplayHelp(ByVal tab As HelpTab) As Boolean
        Dim URL As String
        Select Case CurrentHelpEngine
            Case HelpEngine.Help1x
                Select Case tab
                    Case HelpTab.Contents
                        Help.ShowHelp(fMainForm, CurrentHelpFile, HelpNavigator.TableOfContents)
                    Case HelpTab.Index
                        Help.ShowHelp(fMainForm, CurrentHelpFile, HelpNavigator.Index)
                    Case HelpTab.Search
                        ' HelpNavigator.Find with an empty parameter opens the search tab with no
                        ' search text.
                        Help.ShowHelp(fMainForm, CurrentHelpFile, HelpNavigator.Find, "")
                End Select
            Case HelpEngine.Help2x
                URL = "ms-help://" & CurrentHelpFile & "/" & CurrentHelpFile & "/index.html"
                HelpObj.DisplayTopicFromURL(URL)
                Select Case tab
                    Case HelpTab.Contents
                        HelpObj.Contents()
                        HelpObj.SyncContents(URL)
                    Case HelpTab.Index
                        HelpObj.Index()
                    Case HelpTab.Search
                        HelpObj.Search()
                    Case HelpTab.IndexResults
                        HelpObj.Index()
                        HelpObj.IndexResults()
                    Case HelpTab.SearchResults
                        HelpObj.Search()
                        HelpObj.SearchResults()
                End Select
        End Select
    End Function

    ''' <summary>
    ''' Opens a web or mail address with the user's program for it. Mono on Linux never reaches
    ''' its own xdg-open when Process.Start is given an address, so there the address goes to
    ''' xdg-open itself, in double quotes (a quote inside the address is written %22).
    ''' </summary>
    Public Sub OpenAddress(ByVal Address As String)
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            Process.Start("xdg-open", """" & Replace(Address, """", "%22") & """")
        Else
            Process.Start(Address)
        End If
    End Sub

#End Region


    ''' <summary>
    ''' Size is given in kilobytes with two decimals, e.g. 2560 bytes give 2.50 KB, with separators
    ''' from the current culture. A Nothing FileInfo, as passed for a document not yet saved, gives
    ''' an empty string for every field.
    ''' </summary>
    Private Function GetFileData(ByVal Info As FileInfo, ByVal Data As FileData) As String
        If Info Is Nothing Then
            Return ""
        Else
            Select Case Data
                Case FileData.Created
                    Return Info.CreationTime.ToShortDateString & " " & Info.CreationTime.ToShortTimeString
                Case FileData.Modified
                    Return Info.LastWriteTime.ToShortDateString & " " & Info.LastWriteTime.ToShortTimeString
                Case FileData.Size
                    Return FormatNumber(Info.Length / 1024, 2) & " KB"
            End Select
        End If
    End Function

    ''' <summary>
    ''' Comparing a Date with Nothing compares it with the Date default (1 January of year 1), so a
    ''' date never set shows as an empty string.
    ''' </summary>
    Private Function GetFileData(ByVal Data As Date) As String
        If Data = Nothing Then
            Return ""
        Else
            Return Data.ToShortDateString & " " & Data.ToShortTimeString
        End If
    End Function

    ''' <summary>
    ''' Gives the index before which a variable with column index pItemData must go to keep the list
    ''' ordered by ColumnIndex: the first item with a larger index, or the end of the list. Equal
    ''' indexes go after the items already there. Example: items at columns 1, 4 and 7 with
    ''' pItemData 5 give 2.
    ''' </summary>
    Private Function ItemPos(ByVal pItemData As Integer, ByVal lstList As ListBox, Optional ByRef pbBack As Boolean = False) As Integer

        Dim ItemIndex As Integer

        ' Parcourance des items dans la liste
        With lstList
            For ItemIndex = 0 To lstList.Items.Count - 1
                If CType(lstList.Items(ItemIndex), Variable).ColumnIndex > pItemData Then
                    Return ItemIndex
                End If
            Next
        End With
        Return lstList.Items.Count
    End Function

    ''' <summary>
    ''' Same placement rule as ItemPos, for lists of XSheet items ordered by SheetIndex.
    ''' </summary>
    Private Function SheetPos(ByVal pItemData As Integer, ByVal lstList As ListBox, Optional ByRef pbBack As Boolean = False) As Integer

        Dim ItemIndex As Integer

        ' Parcourance des items dans la liste
        With lstList
            For ItemIndex = 0 To lstList.Items.Count - 1
                If CType(lstList.Items(ItemIndex), XSheet).SheetIndex > pItemData Then
                    Return ItemIndex
                End If
            Next
        End With
        Return lstList.Items.Count
    End Function

    Public ReadOnly Property SessionImageListInitialized() As Boolean
        Get
            Return m_SessionImageListInitialized
        End Get
    End Property

    Public ReadOnly Property DigitsAfterDecimalActivated() As Boolean
        Get
            Return m_DigitsAfterDecimalActivated
        End Get
    End Property

    Public ReadOnly Property DistributionActivated() As Boolean
        Get
            Return m_DistributionActivated
        End Get
    End Property

    Public ReadOnly Property CultureInfoActivated() As Boolean
        Get
            Return m_CultureInfoActivated
        End Get
    End Property

    Public ReadOnly Property StatisticActivated() As Boolean
        Get
            Return m_StatisticActivated
        End Get
    End Property

    Public ReadOnly Property EventActivated() As Boolean
        Get
            Return m_EventActivated
        End Get
    End Property

    ''' <summary>
    ''' Shared lists filled by the Initialize functions; in this module they are only ever appended
    ''' to, never cleared.
    ''' </summary>
    Public Distributions As New ArrayList
    Public Statistics As New ArrayList
    Public CultureInfos As New ArrayList
    Public Events As New ArrayList
    Public DigitsAfterDecimals As New ArrayList

#Region " Sheet "

    ''' <summary>
    ''' When no sheet has the name, the function ends without Return and gives Integer's default, 0,
    ''' the same value as for the first sheet.
    ''' </summary>
    Public Function GetSheetIndex(ByVal Sheets As SheetViewCollection, ByVal SheetName As String) As Integer
        Dim i As Integer
        For i = 0 To Sheets.Count - 1
            If Sheets(i).SheetName = SheetName Then
                Return i
            End If
        Next
    End Function

    ''' <summary>
    ''' Compares the session tree's selection with the given sheet; an empty selection, a tag that
    ''' isn't a Sheet or a Sheet with another owner all give False.
    ''' </summary>
    Public Function SheetNodeIsSelected(ByVal SheetView As SheetView) As Boolean
        With fMainForm.treSession.SelectedNodes
            If .Count = 0 Then Return False
            If Not TypeOf .Tag Is Sheet Then Return False
            If CType(.Tag, Sheet).owner Is SheetView Then
                Return True
            End If
        End With
    End Function

    ''' <summary>
    ''' The list item is renamed only when the book's node is selected and the right pane is shown,
    ''' since only then does the list view hold this book's sheets (UpdateRightPane's frmBook
    ''' branch).
    ''' </summary>
    Public Function SheetUpdateSessionName(ByVal Book As frmBook, ByVal SheetView As SheetView, ByVal Name As String) As Boolean
        GetSheetViewNodeFrom(Book, SheetView).Text = Name

        If GetBookNodeFrom(Book).Selected AndAlso optRightPaneVisible Then
            GetListViewItemFrom(SheetView).Text = Name
        End If
        Return True
    End Function

    ''' <summary>
    ''' Moves the selected sheets from one list box to another in two passes: insert every selected
    ''' item into the destination, then remove them from the source. The destination stays ordered
    ''' by SheetIndex through SheetPos.
    ''' </summary>
    Public Function SheetMove(ByVal lstSource As ListBox, ByVal lstDestination As ListBox, Optional ByVal OneItem As Boolean = False) As Boolean


        Dim NewSelect As Integer
        Dim ItemIsInserted As Boolean
        Dim ItemIndex As Integer
        Dim Index As Integer
        Dim Pos As Integer
        Dim Ret As Boolean

        Dim ColIDList As New ArrayList
        Dim VarCol As XSheet

        Try
            Cursor.Current = Cursors.WaitCursor
            With lstSource
                ' An empty source list only beeps and gives False.
                If .Items.Count = 0 Then
                    Beep()
                    Return False
                End If

                ' Check vars count in new variable list
                If OneItem And lstDestination.Items.Count > 0 Then
                    MsgBox(mainRes.GetString("reg.response.one"), MsgBoxStyle.Critical)
                    Return Nothing
                End If

                ' Search for item's index in the list
                For ItemIndex = 0 To .Items.Count - 1
                    If .GetSelected(ItemIndex) Then
                        ' Value search
                        VarCol = CType(.Items(ItemIndex), XSheet)

                        ' Check if the variable have the good columntype
                        Index = VarCol.SheetIndex

                        ' Search the position of the item
                        Pos = SheetPos(Index, lstDestination, True)

                        ' Insert selected item to the destination list
                        lstDestination.Items.Insert(Pos, VarCol)

                        ' Recording of the item id
                        ColIDList.Add(VarCol)
                    End If
                Next

                ' Selected item loop
                For Each VarCol In ColIDList
                    ' Index ends as the place the last removed item had just before its removal.
                    ' Example: source a, b, c, d with b and d selected; b goes at 1, d at 2,
                    ' leaving a, c; Index 2 equals the count, is lowered to 1, and c becomes
                    ' selected.
                    Index = .Items.IndexOf(VarCol)
                    ' Remove item from list
                    .Items.Remove(VarCol)
                Next

                ' Check index position
                If Index = .Items.Count Then Index -= 1
                ' Make visible the item index
                If Index >= 0 Then
                    ' Select item's index
                    .SetSelected(Index, True)
                End If

                ' Destination list deselection
                With lstDestination
                    ' Every destination row is deselected so that only the last inserted sheet, at
                    ' Pos, ends up selected.
                    For ItemIndex = 0 To .Items.Count - 1
                        lstDestination.SetSelected(ItemIndex, False)
                    Next
                    ' Select new item
                    .SelectedIndex = Pos
                End With

                ' Check if the list is empty
                If .Items.Count = 0 Then lstDestination.Focus()

            End With

        Catch exp As Exception
            ' Any exception is reported through SetMessage and the function gives False.
            SetMessage(exp)
        Finally
            ' The Finally restores the cursor on every path, the early Returns included.
            Cursor.Current = Cursors.Default
        End Try

    End Function

    ''' <summary>
    ''' Moves or copies one sheet, dragged in the session tree, next to, or in place of, a target
    ''' sheet, in the same book or another. It keeps each book at one sheet at least, asks before
    ''' replacing a sheet with data, and renames a clashing copy.
    ''' </summary>
    Public Function SheetMoveCopy(ByVal fromSheet As Sheet, ByVal toSheet As Sheet, ByVal Effect As DragDropEffects, ByVal DropLinePosition As DropLinePositionEnum, Optional ByVal ActivateSheet As Boolean = False) As Boolean
        Dim SheetIndex As Integer
        Dim Sheet As SheetView
        Dim oSheets As SheetViewCollection

        ' Dropping a sheet on itself does nothing.
        If fromSheet.owner Is toSheet.owner Then Return False
        ' A book must keep at least one sheet, so moving away the only sheet of a book is refused.
        If fromSheet.Parent.vspBook.Sheets.Count = 1 And Effect = DragDropEffects.Move Then
            MsgBox(mainRes.GetString("sheet.count>0"), MsgBoxStyle.Critical)
            Return False
        End If

        ' Replace confirmation
        If DropLinePosition = DropLinePositionEnum.OnNode Then
            ' Only a drop on the node replaces the target; a target holding data needs the user's
            ' OK first.
            If Not toSheet.IsEmpty AndAlso MsgBox(mainRes.GetString("drag.replace.sheet"), MsgBoxStyle.OKCancel Or MsgBoxStyle.Question) = MsgBoxResult.Cancel Then
                Return False
            End If
        End If

        oSheets = toSheet.Parent.vspBook.Sheets
        SheetIndex = fromSheet.SheetIndex
        Sheet = fromSheet.owner

        ' Move takes the source SheetView out of its book and inserts that same object below; Copy
        ' inserts a clone and leaves the source where it is.
        If Effect = DragDropEffects.Move Then
            fromSheet.Parent.vspBook.Sheets.Remove(Sheet)
            fromSheet.Parent.SetChange(True, fromSheet.Parent)
        End If

        If Effect = DragDropEffects.Copy Then
            Sheet = fromSheet.Clone
        End If

        ' A name can clash whenever the sheet enters another book or is a copy; it then gets a
        ' free suffix such as (1) from SheetGetFreeSuffixe. A move inside one book keeps its name.
        If Not fromSheet.Parent Is toSheet.Parent OrElse Effect <> DragDropEffects.Move Then
            If SheetNameDuplicated(toSheet.Parent, Sheet.SheetName) Then
                Sheet.SheetName = Sheet.SheetName & SheetGetFreeSuffixe(toSheet.Parent.vspBook)
            End If
        End If

        ' Above inserts at the target's index and pushes the target down. Below appends when the
        ' target is the last sheet and otherwise inserts right after it. On the node inserts at
        ' the target's index and then removes the target, so the new sheet takes its place.
        Select Case DropLinePosition
            Case DropLinePositionEnum.AboveNode
                oSheets.Insert(toSheet.SheetIndex, Sheet)
            Case DropLinePositionEnum.BelowNode
                If oSheets.Count = toSheet.SheetIndex + 1 Then
                    oSheets.Add(Sheet)
                Else
                    oSheets.Insert(toSheet.SheetIndex + 1, Sheet)
                End If
            Case DropLinePositionEnum.OnNode
                oSheets.Insert(toSheet.SheetIndex, Sheet)
                oSheets.Remove(toSheet.owner)
        End Select

        ' Sheet activation
        If ActivateSheet Then
            toSheet.Parent.vspBook.ActiveSheet = Sheet
        End If

        ' Node reparenting
        If Effect = DragDropEffects.Move AndAlso Not fromSheet.Parent Is toSheet.Parent Then
            Dim book As frmBook = toSheet.Parent
            Dim Node As UltraTreeNode
            For Each Node In GetBookNodeFrom(toSheet.Parent).Nodes
                CType(Node.Tag, Sheet).SetParent(book)
            Next
        End If

        ' The destination book is marked changed for both effects; the source book was marked only
        ' for a Move.
        toSheet.Parent.SetChange(True, toSheet.Parent)
        UpdateRightPane()

        Return True
    End Function

    ''' <summary>
    ''' Value counts positions as the loop walks, so the sheet's own entry, at Sheet.SheetIndex, is
    ''' not counted against it. No other sheet with the name gives False, the default.
    ''' </summary>
    Public Function SheetNameDuplicated(ByVal Sheet As Sheet) As Boolean

        Dim Index As Integer
        Dim Value As Integer
        Dim Item As SheetView
        Dim SheetName As String

        Index = Sheet.SheetIndex
        SheetName = Sheet.SheetName
        For Each Item In Sheet.Parent.vspBook.Sheets
            If SheetName = Item.SheetName Then
                If Index <> Value Then
                    Return True
                End If
            End If
            Value += 1
        Next
    End Function

    ''' <summary>
    ''' Same test for a proposed name instead of the sheet's current one; the sheet's own position
    ''' is still skipped.
    ''' </summary>
    Public Function SheetNameDuplicated(ByVal Sheet As Sheet, ByVal SheetName As String) As Boolean

        Dim Index As Integer
        Dim Value As Integer
        Dim Item As SheetView

        Index = Sheet.SheetIndex
        For Each Item In Sheet.Parent.vspBook.Sheets
            If SheetName = Item.SheetName Then
                If Index <> Value Then
                    Return True
                End If
            End If
            Value += 1
        Next
    End Function

    ''' <summary>
    ''' Removes every sheet with the name, walking backwards so that each removal leaves the indexes
    ''' still to be visited unchanged. Returns True only when no sheet was removed.
    ''' </summary>
    Public Function SheetDeleteDuplicatedName(ByVal Book As frmBook, ByVal SheetName As String) As Boolean

        Dim Index As Integer
        Dim Sheets As SheetViewCollection
        Dim SheetCount As Integer
        Dim Sheet As SheetView

        Sheets = Book.vspBook.Sheets

        SheetCount = Sheets.Count
        For Index = Sheets.Count - 1 To 0 Step -1
            Sheet = Sheets(Index)
            If SheetName = Sheet.SheetName Then
                Sheets.RemoveAt(Index)
            End If
        Next

        Return SheetCount = Sheets.Count
    End Function

    ''' <summary>
    ''' Unlike the Sheet overloads, every sheet counts here, including one that already carries the
    ''' name.
    ''' </summary>
    Public Function SheetNameDuplicated(ByVal Book As frmBook, ByVal SheetName As String) As Boolean
        Dim Item As SheetView
        For Each Item In Book.vspBook.Sheets
            If SheetName = Item.SheetName Then
                Return True
            End If
        Next
    End Function

    ''' <summary>
    ''' Tries (1), (2) and so on, and returns the first that ends no sheet name; the compared tail
    ''' grows with the digits, 3 characters for (1) and 4 for (12). Example: sheets Data and Data(1)
    ''' give (2). If every ID up to 32768 is taken, the loop ends and the result is Nothing.
    ''' </summary>
    Public Function SheetGetFreeSuffixe(ByVal Book As FpSpread) As String
        Dim Succeed As Boolean
        Dim ID As Integer
        Dim treID As String

        Dim Sheet As SheetView
        Do
            ID += 1
            treID = "(" & ID.ToString & ")"
            Succeed = True
            For Each Sheet In Book.Sheets
                If Right(Sheet.SheetName, 2 + ID.ToString.Length) = treID Then
                    Succeed = False
                    Exit For
                End If
            Next
            If Succeed Then
                Return treID
            End If
        Loop While ID <= 32767
    End Function

    ''' <summary>
    ''' Walks the sheets from the last one back and stops at the first that has a data column. Each
    ''' empty sheet passed on the way is kept, so the result is the earliest sheet of the empty run
    ''' at the end of the book. Example: A with data, then empty B and C, gives B; a last sheet with
    ''' data gives Nothing.
    ''' </summary>
    Public Function SheetGetLastNonEmpty(ByVal Book As frmBook) As SheetView
        Dim Index As Integer

        With Book.vspBook.Sheets
            For Index = .Count - 1 To 0 Step -1
                If (.Item(Index).GetLastNonEmptyColumn(NonEmptyItemFlag.Data) <> -1) Or (.Item(Index).GetLastNonEmptyColumn(NonEmptyItemFlag.Data) <> -1) Then
                    Exit For
                Else
                    SheetGetLastNonEmpty = .Item(Index)
                End If
            Next
        End With
    End Function

    ''' <summary>
    ''' Reuses that trailing empty sheet when there is one; otherwise appends a new sheet named by
    ''' SheetGetFreeName, with a new Summary in its Tag, and marks the book changed.
    ''' </summary>
    Public Function SheetGetFreeNonEmpty(ByVal Book As frmBook) As SheetView
        ' Vérification s'il existe une feuille vide et non modifiée
        SheetGetFreeNonEmpty = SheetGetLastNonEmpty(Book)

        ' Création d'une feuille vide
        If SheetGetFreeNonEmpty Is Nothing Then
            SheetGetFreeNonEmpty = New SheetView
            SheetGetFreeNonEmpty.SheetName = SheetGetFreeName(Book.vspBook.Sheets)
            SheetGetFreeNonEmpty.Tag = New Summary(True)
            Book.vspBook.Sheets.Add(SheetGetFreeNonEmpty)
            Book.SetChange(True, Book)
        End If
    End Function

    ''' <summary>
    ''' First unused name made of the localized new.sheet text and a counter, matched exactly: with
    ''' names ending in 1 and 2 taken, the counter 3 is used.
    ''' </summary>
    Public Function SheetGetFreeName(ByVal Sheets As SheetViewCollection) As String
        Dim Succeed As Boolean
        Dim ID As Integer
        Dim treID As String

        Dim Sheet As SheetView
        Do
            ID += 1
            treID = mainRes.GetString("new.sheet") & ID.ToString
            Succeed = True
            For Each Sheet In Sheets
                If Sheet.SheetName = treID Then
                    Succeed = False
                    Exit For
                End If
            Next
            If Succeed Then
                Return treID
            End If
        Loop While ID <= 32767
    End Function

    ''' <summary>
    ''' GetLastNonEmptyColumn and GetLastNonEmptyRow give -1 when there is no data, so both at -1
    ''' means the sheet has no data cell at all.
    ''' </summary>
    Public Function SheetIsEmpty(ByVal Sheet As SheetView) As Boolean
        Return Sheet.GetLastNonEmptyColumn(NonEmptyItemFlag.Data) = -1 And Sheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data) = -1
    End Function

#End Region

#Region " Column "

    ''' <summary>
    ''' The mark before the label is chosen by the column's cell type and uses the PREFIX_
    ''' characters; no cell type, an EmptyCellType or an unlisted type gets blanks only. The number
    ''' of spaces after the mark is as written in each branch.
    ''' </summary>
    Public Function GetColumnText(ByVal Column As FarPoint.Win.Spread.Column) As String
        With Column
            If .CellType Is Nothing Then
                Return "   " & .Label
            ElseIf TypeOf .CellType Is TextCellType Then
                Return "$  " & .Label
            ElseIf TypeOf .CellType Is NumberCellType Then
                Return "#  " & .Label
            ElseIf TypeOf .CellType Is ComboBoxCellType Then
                Return "¤  " & .Label
            ElseIf TypeOf .CellType Is DateTimeCellType Then
                Return "~  " & .Label
            ElseIf TypeOf .CellType Is PercentCellType Then
                Return "% " & .Label
            ElseIf TypeOf .CellType Is CurrencyCellType Then
                Return "£  " & .Label
            ElseIf TypeOf .CellType Is GeneralCellType Then
                Return "‡   " & .Label
            ElseIf TypeOf .CellType Is EmptyCellType Then
                Return "    " & .Label
            Else
                Return "    " & .Label
            End If
        End With
    End Function

    ''' <summary>
    ''' Gives the same text as the first overload and also sets ColumnType to what GetColumnType
    ''' gives for the same cell type.
    ''' </summary>
    Public Function GetColumnText(ByVal Column As FarPoint.Win.Spread.Column, ByRef ColumnType As ColumnType) As String
        With Column
            If .CellType Is Nothing Then
                ColumnType = STAT.ColumnType.None
                Return "   " & .Label
            ElseIf TypeOf .CellType Is TextCellType Then
                ColumnType = STAT.ColumnType.Text
                Return "$  " & .Label
            ElseIf TypeOf .CellType Is NumberCellType Then
                ColumnType = STAT.ColumnType.Number
                Return "#  " & .Label
            ElseIf TypeOf .CellType Is ComboBoxCellType Then
                ColumnType = STAT.ColumnType.Factor
                Return "¤  " & .Label
            ElseIf TypeOf .CellType Is DateTimeCellType Then
                ColumnType = STAT.ColumnType.DateTime
                Return "~  " & .Label
            ElseIf TypeOf .CellType Is PercentCellType Then
                ColumnType = STAT.ColumnType.Percent
                Return "% " & .Label
            ElseIf TypeOf .CellType Is CurrencyCellType Then
                ColumnType = STAT.ColumnType.Currency
                Return "£  " & .Label
            ElseIf TypeOf .CellType Is GeneralCellType Then
                ColumnType = STAT.ColumnType.General
                Return "‡   " & .Label
            ElseIf TypeOf .CellType Is EmptyCellType Then
                ColumnType = STAT.ColumnType.Empty
                Return "    " & .Label
            Else
                ColumnType = STAT.ColumnType.Other
                Return "    " & .Label
            End If
        End With
    End Function

    ''' <summary>
    ''' Collects the column's distinct non-Nothing values in the order first met, reading rows 0 to
    ''' the sheet's last data row; ArrayList.Contains compares by Equals, so values of different
    ''' types stay apart.
    ''' </summary>
    Public Function GetColumnLevels(ByVal SheetView As SheetView, ByVal ColumnIndex As Integer) As String()
        Dim AL As New ArrayList
        Dim Row As Integer
        Dim Levels() As String
        Dim Value As Object
        Dim LevelIndex As Integer
        With SheetView
            For Row = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                Value = .GetValue(Row, ColumnIndex)
                If Not Value Is Nothing AndAlso Not AL.Contains(Value) Then
                    AL.Add(Value)
                End If
            Next
        End With

        ' ReDim to -1 makes a zero-length array, so a sheet with no data gives an empty list of
        ' levels rather than Nothing.
        ReDim Levels(AL.Count - 1)
        For Row = 0 To AL.Count - 1
            Levels(Row) = AL(Row).ToString
        Next
        Return Levels
    End Function

    ''' <summary>
    ''' Maps the Spread cell type to a single ColumnType bit; Nothing gives None and an unlisted
    ''' class gives Other. The branches are tried in order and the first TypeOf that matches
    ''' decides.
    ''' </summary>
    Public Function GetColumnType(ByVal CellType As FarPoint.Win.Spread.CellType.ICellType) As STAT.ColumnType
        If CellType Is Nothing Then
            Return STAT.ColumnType.None
        ElseIf TypeOf CellType Is TextCellType Then
            Return STAT.ColumnType.Text
        ElseIf TypeOf CellType Is NumberCellType Then
            Return STAT.ColumnType.Number
        ElseIf TypeOf CellType Is ComboBoxCellType Then
            Return STAT.ColumnType.Factor
        ElseIf TypeOf CellType Is DateTimeCellType Then
            Return STAT.ColumnType.DateTime
        ElseIf TypeOf CellType Is PercentCellType Then
            Return STAT.ColumnType.Percent
        ElseIf TypeOf CellType Is CurrencyCellType Then
            Return STAT.ColumnType.Currency
        ElseIf TypeOf CellType Is GeneralCellType Then
            Return STAT.ColumnType.General
        ElseIf TypeOf CellType Is EmptyCellType Then
            Return STAT.ColumnType.Empty
        Else
            Return STAT.ColumnType.Other
        End If
    End Function

    ''' <summary>
    ''' Localized name of the type from mainRes; each value GetColumnType can return has its own
    ''' case.
    ''' </summary>
    Public Function GetColumnTypeName(ByVal CellType As FarPoint.Win.Spread.CellType.ICellType) As String
        Dim ColumnType As ColumnType = GetColumnType(CellType)
        Select Case ColumnType
            Case STAT.ColumnType.Currency
                Return mainRes.GetString("variable.celltype.currency")
            Case STAT.ColumnType.DateTime
                Return mainRes.GetString("variable.celltype.datetime")
            Case STAT.ColumnType.Empty
                Return mainRes.GetString("variable.celltype.empty")
            Case STAT.ColumnType.Factor
                Return mainRes.GetString("variable.celltype.factor")
            Case STAT.ColumnType.General
                Return mainRes.GetString("variable.celltype.general")
            Case STAT.ColumnType.None
                Return mainRes.GetString("variable.celltype.none")
            Case STAT.ColumnType.Number
                Return mainRes.GetString("variable.celltype.number")
            Case STAT.ColumnType.Other
                Return mainRes.GetString("variable.celltype.other")
            Case STAT.ColumnType.Percent
                Return mainRes.GetString("variable.celltype.percent")
            Case STAT.ColumnType.Text
                Return mainRes.GetString("variable.celltype.text")
        End Select
    End Function

    ''' <summary>
    ''' Rebuilds the right pane only when this sheet's node is the selected one and the pane is
    ''' shown; an exception is reported and gives False.
    ''' </summary>
    Public Function ColumnUpdateSession(ByVal Book As frmBook, ByVal SheetView As SheetView) As Boolean
        Try
            Dim Node As UltraTreeNode = GetSheetViewNodeFrom(Book, SheetView)
            ' Current node computation
            If Node.Selected AndAlso optRightPaneVisible Then UpdateRightPane(Node)
            Return True
        Catch exp As Exception
            SetMessage(exp)
        End Try
    End Function

    ''' <summary>
    ''' Moves or copies one column onto, or in front of, another column, in the same sheet or across
    ''' sheets. Inside one sheet Spread moves or copies the range; across sheets the column's
    ''' settings and values are copied by hand. Both books are marked changed as needed and the
    ''' right pane is rebuilt.
    ''' </summary>
    Public Function ColumnMoveCopy(ByVal fromVariable As Variable, ByVal toVariable As Variable, ByVal Effect As DragDropEffects, Optional ByVal Overwrite As Boolean = True) As Boolean
        Dim toColumnIndex As Integer = toVariable.ColumnIndex
        Dim fromColumn As FarPoint.Win.Spread.Column = fromVariable.Column
        Dim fromSheet As SheetView = fromVariable.Parent.owner
        Dim toSheet As SheetView = toVariable.Parent.owner

        ' Dropping a column on itself does nothing.
        If fromColumn Is toVariable.Column Then Return False
        ' A sheet must keep one column, so moving out its only column is refused.
        If Effect = DragDropEffects.Move AndAlso fromSheet.ColumnCount = 1 Then
            MsgBox(mainRes.GetString("variable.count>0"), MsgBoxStyle.Exclamation)
            Return False
        End If

        With toSheet
            ' Overwrite replaces the target column and asks first when it holds data; otherwise
            ' Column.Add inserts a new column at the target's index for the dragged column to
            ' fill.
            If Overwrite Then
                ' Replace confirmation
                If Not toVariable.IsEmpty AndAlso MsgBox(mainRes.GetString("drag.replace.column"), MsgBoxStyle.OKCancel Or MsgBoxStyle.Question) = MsgBoxResult.Cancel Then Return False
            Else
                toVariable.Column.Add()
            End If

            If fromSheet Is toSheet Then
                ' The inserted column shifted a source lying right of the target one place further
                ' right, so the Variable is rebuilt on the column that now holds its data.
                ' Example: target 2, source 5; after the insert the data sits in column 6.
                If Not Overwrite AndAlso fromColumn.Index > toColumnIndex Then
                    fromVariable = New Variable(fromSheet.Columns(fromColumn.Index + 1), fromVariable.Parent)
                    fromColumn = fromVariable.Column
                End If
                If Effect = DragDropEffects.Move Then
                    ' With -1 for the rows the range covers whole columns; the emptied source
                    ' column is then removed.
                    .MoveRange(-1, fromColumn.Index, -1, toColumnIndex, -1, 1, False)
                    fromColumn.Remove()
                Else
                    .CopyRange(-1, fromColumn.Index, -1, toColumnIndex, -1, 1, False)
                    ' A copy in the same sheet carries the source's label, so it always gets a
                    ' free suffix such as ~1.
                    .Columns(toColumnIndex).Label = .Columns(toColumnIndex).Label + ColumnGetFreeSuffixe(toSheet)
                End If
            Else
                ' Across sheets the settings are copied one property at a time onto the target
                ' column; its values follow as clip text.
                Dim Column As FarPoint.Win.Spread.Column = .Columns(toColumnIndex)
                Column.Width = fromColumn.Width
                Column.CellType = fromColumn.CellType
                Column.Label = fromColumn.Label
                Column.Formula = fromColumn.Formula
                Column.Border = fromColumn.Border
                Column.PageBreak = fromColumn.PageBreak
                Column.Visible = fromColumn.Visible
                Column.VerticalAlignment = fromColumn.VerticalAlignment
                Column.HorizontalAlignment = fromColumn.HorizontalAlignment
                Column.SortIndicator = fromColumn.SortIndicator
                Column.ShowSortIndicator = fromColumn.ShowSortIndicator
                Column.Resizable = fromColumn.Resizable
                Column.Locked = fromColumn.Locked
                Column.ForeColor = fromColumn.ForeColor
                Column.Font = fromColumn.Font
                Column.BackColor = fromColumn.BackColor
                Column.AllowAutoSort = fromColumn.AllowAutoSort

                ' The copied label may already exist in the target sheet; a suffix from
                ' ColumnGetFreeSuffixe keeps labels apart.
                If ColumnNameExist(toSheet.Columns(toColumnIndex)) Then
                    Column.Label = Column.Label + ColumnGetFreeSuffixe(toSheet)
                End If

                ' The values follow: the source column's clip text is read, the target sheet grows
                ' to the source's data rows (100 rows against data ending at row 149 become 150)
                ' so the paste has room, and the text is pasted into the target column.
                Column = Nothing

                ' Clip value
                Dim ClipValue As String = fromSheet.GetClipValue(-1, fromVariable.ColumnIndex, -1, 1)

                'set toSheet's rowcount
                .RowCount = Math.Max(.RowCount, fromSheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1)

                ' Paste value
                .SetClipValue(-1, toColumnIndex, -1, 1, ClipValue)

                ' A move removes the source column and marks the source book changed; the Variable
                ' is then pointed at the destination sheet.
                If Effect = DragDropEffects.Move Then
                    fromVariable.Column.Remove()
                    fromVariable.Parent.Parent.SetChange(True, fromVariable.Parent)
                End If

                fromVariable.Parent = toVariable.Parent
            End If

        End With

        ' The destination book is marked changed for both effects before the list view is rebuilt.
        toVariable.Parent.Parent.SetChange(True, toVariable.Parent)
        UpdateRightPane()
        Return True
    End Function

    ''' <summary>
    ''' Relies on an all-empty column's clip text being a two-character line break per row, so its
    ''' length is exactly 2 × RowCount, e.g. 40 for 20 rows; any value makes the text longer.
    ''' </summary>
    Public Function ColumnIsEmpty(ByVal Column As FarPoint.Win.Spread.Column, ByVal Sheet As SheetView) As Boolean
        With Sheet
            Return .GetClipValue(-1, Column.Index, -1, 1).Length = 2 * .RowCount
        End With
    End Function

    ''' <summary>
    ''' Scans up from the sheet's last data row and gives one past the last non-Nothing cell of this
    ''' column, e.g. 8 when row 7 holds its last value; an empty column falls through to 0.
    ''' </summary>
    Public Function GetColumnSize(ByVal SheetView As SheetView, ByVal ColumnIndex As Integer) As Integer
        Dim Row As Integer
        With SheetView
            For Row = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) To 0 Step -1
                If Not .GetValue(Row, ColumnIndex) Is Nothing Then
                    Return Row + 1
                End If
            Next
        End With
    End Function

    ''' <summary>
    ''' With Half only the columns left of this one are checked, so of two equal labels the first
    ''' counts as unique and the second as a duplicate, and column 0 always gives False. Without
    ''' Half any other column with the same label counts.
    ''' </summary>
    Public Function ColumnNameExist(ByVal Column As FarPoint.Win.Spread.Column, Optional ByVal Half As Boolean = False) As Boolean
        Dim Item As FarPoint.Win.Spread.Column
        With Column
            If Half Then
                If Column.Index = 0 Then Return False
                For Each Item In .Parent
                    If Item.Index = Column.Index Then
                        Return False
                    End If
                    If Item.Label = .Label Then
                        Return True
                    End If
                Next
            Else
                For Each Item In .Parent
                    If Item.Label = .Label AndAlso Item.Index <> Column.Index Then
                        Return True
                    End If
                Next
            End If
        End With
    End Function

    ''' <summary>
    ''' The full check for a proposed label of the column at Index, over the SheetView behind the
    ''' Sheet wrapper.
    ''' </summary>
    Public Function ColumnNameExist(ByVal Sheet As Sheet, ByVal Index As Integer, ByVal Label As String) As Boolean
        Dim Item As FarPoint.Win.Spread.Column
        For Each Item In Sheet.owner.Columns
            If Item.Label = Label AndAlso Item.Index <> Index Then Return True
        Next
    End Function

    ''' <summary>
    ''' Measures the row header on a scratch sheet: its column 0 receives the header's text, Spread
    ''' sizes that column to the widest entry, and 5 is added.
    ''' </summary>
    Public Function GetPreferredColumnHeaderWidth(ByVal SheetView As SheetView) As Single
        Dim Sheet As New SheetView
        Sheet.RowCount = SheetView.RowCount ' Needed for height estimation.
        Sheet.ColumnCount = SheetView.ColumnCount
        Sheet.SetClipValue(-1, 0, -1, 1, SheetView.RowHeader.GetClipValue(-1, 0, -1, 1))
        Return Sheet.GetPreferredColumnWidth(0, ) + 5
    End Function

    ''' <summary>
    ''' Builds a grouped column header. Each name in Columns spans Headers.Length columns in row 0,
    ''' and the Headers names repeat beneath it. Example: Columns A, B, C and Headers N, Mean put A,
    ''' B, C at columns 0, 2 and 4, each spanning 2, with N and Mean below each.
    ''' </summary>
    Public Function ColumnSetHeaderCellSpans(ByVal Sheet As SheetView, ByVal Headers() As String, ByVal Columns() As String, Optional ByVal Variables() As String = Nothing) As Boolean

        Dim ColumnIndex As Integer
        Dim VariableIndex As Integer
        Dim treHeaders As String
        Dim Header As String

        ' treHeaders is the header names joined by tabs, with a trailing tab; pasted along row 1,
        ' it puts one name in each column.
        For Each Header In Headers
            treHeaders &= Header & vbTab
        Next

        With Sheet
            If Variables Is Nothing Then
                .ColumnHeader.RowCount = 2
                For ColumnIndex = 0 To Columns.Length - 1
                    .ColumnHeader.Cells(0, ColumnIndex * Headers.Length).Text = Columns(ColumnIndex)
                    .ColumnHeader.Cells(0, ColumnIndex * Headers.Length).ColumnSpan = Headers.Length
                    .ColumnHeader.SetClipValue(1, ColumnIndex * Headers.Length, 1, -1, treHeaders)
                Next
            Else
                ' With Variables a third header row is used: each variable spans Columns.Length ×
                ' Headers.Length columns. With 2 variables, 3 columns and 2 headers each block is
                ' 6 wide, so the second variable starts at column 6 and its column B at 6 + 2 = 8.
                .ColumnHeader.RowCount = 3
                For VariableIndex = 0 To Variables.Length - 1
                    .ColumnHeader.Cells(0, VariableIndex * Columns.Length * Headers.Length).Text = Variables(VariableIndex)
                    .ColumnHeader.Cells(0, VariableIndex * Columns.Length * Headers.Length).ColumnSpan = Columns.Length * Headers.Length
                    For ColumnIndex = 0 To Columns.Length - 1
                        .ColumnHeader.Cells(1, ColumnIndex * Headers.Length + VariableIndex * Columns.Length * Headers.Length).Text = Columns(ColumnIndex)
                        .ColumnHeader.Cells(1, ColumnIndex * Headers.Length + VariableIndex * Columns.Length * Headers.Length).ColumnSpan = Headers.Length
                        .ColumnHeader.SetClipValue(2, ColumnIndex * Headers.Length + VariableIndex * Columns.Length * Headers.Length, 1, -1, Join(Headers, vbTab))
                    Next
                Next
            End If
        End With
    End Function

    ''' <summary>
    ''' Same layout driven by two or three ArrayLists: the last list gives the repeated bottom
    ''' names, and each higher list spans the product of the counts of the lists below it.
    ''' </summary>
    Public Function ColumnSetHeaderCellSpans(ByVal Sheet As SheetView, ByVal Headers() As ArrayList) As Boolean
        Dim ColumnIndex As Integer
        Dim VariableIndex As Integer

        Try
            With Sheet
                If Headers.Length = 2 Then
                    .ColumnHeader.RowCount = 2
                    For ColumnIndex = 0 To Headers(0).Count - 1
                        .ColumnHeader.Cells(0, ColumnIndex * Headers(1).Count).Text = Headers(0).Item(ColumnIndex).ToString
                        .ColumnHeader.Cells(0, ColumnIndex * Headers(1).Count).ColumnSpan = Headers(1).Count
                        .ColumnHeader.SetClipValue(1, ColumnIndex * Headers(1).Count, 1, -1, Join(Headers(1).ToArray, vbTab))
                    Next
                ElseIf Headers.Length = 3 Then
                    .ColumnHeader.RowCount = 3
                    For VariableIndex = 0 To Headers(0).Count - 1
                        .ColumnHeader.Cells(0, VariableIndex * Headers(1).Count * Headers(2).Count).Text = Headers(0).Item(VariableIndex).ToString
                        .ColumnHeader.Cells(0, VariableIndex * Headers(1).Count * Headers(2).Count).ColumnSpan = Headers(1).Count * Headers(2).Count
                        For ColumnIndex = 0 To Headers(1).Count - 1
                            .ColumnHeader.Cells(1, ColumnIndex * Headers(2).Count + VariableIndex * Headers(1).Count * Headers(2).Count).Text = Headers(1).Item(ColumnIndex).ToString
                            .ColumnHeader.Cells(1, ColumnIndex * Headers(2).Count + VariableIndex * Headers(1).Count * Headers(2).Count).ColumnSpan = Headers(2).Count
                            .ColumnHeader.SetClipValue(2, ColumnIndex * Headers(2).Count + VariableIndex * Headers(1).Count * Headers(2).Count, 1, -1, Join(Headers(2).ToArray, vbTab))
                        Next
                    Next
                End If
            End With

            ' Reaching here gives True even when Headers has a length other than 2 or 3, which
            ' leaves the header untouched; an exception is swallowed and gives False.
            Return True

        Catch exp As Exception
        End Try

    End Function

    ''' <summary>
    ''' Sets the label and, if another column already has it, appends a free suffix; returns the
    ''' label actually set, e.g. Age~1 when Age exists.
    ''' </summary>
    Public Function ColumnSetLabel(ByVal ColumnLabel As String, ByVal Column As FarPoint.Win.Spread.Column, ByVal SheetView As SheetView) As String
        Column.Label = ColumnLabel
        If ColumnNameExist(Column) Then Column.Label = Column.Label + ColumnGetFreeSuffixe(SheetView)
        Return Column.Label
    End Function

    Public Function ColumnSetLabel(ByVal ColumnLabel As String, ByVal ColumnIndex As Integer, ByVal SheetView As SheetView) As String
        Dim Column As FarPoint.Win.Spread.Column = SheetView.Columns(ColumnIndex)
        Column.Label = ColumnLabel
        If ColumnNameExist(Column) Then Column.Label = Column.Label + ColumnGetFreeSuffixe(SheetView)
        Return Column.Label
    End Function

    ''' <summary>
    ''' Tries ~1, ~2 and so on against the labels of the data columns, read from column header row
    ''' 0; a label counts as taken when its last two characters equal the candidate.
    ''' </summary>
    Public Function ColumnGetFreeSuffixe(ByVal Sheet As SheetView) As String
        Dim Succeed As Boolean
        Dim ID As Integer
        Dim Column As Integer
        Dim Exist As String
        Do
            ID += 1
            Exist = "~" & ID.ToString
            Succeed = True
            With Sheet
                For Column = 0 To .GetLastNonEmptyColumn(NonEmptyItemFlag.Data)
                    If Right(.GetColumnLabel(0, Column), 2) = Exist Then
                        Succeed = False
                        Exit For
                    End If
                Next
            End With
            If Succeed Then
                Return Exist
            End If
        Loop While ID <= 32767
    End Function

    ''' <summary>
    ''' Moves the selected variables from one list box to another in the same two passes as
    ''' SheetMove, with a type filter. The destination stays ordered by ColumnIndex through ItemPos.
    ''' </summary>
    Public Function ColumnMove(ByVal lstSource As ListBox, ByVal lstDestination As ListBox, _
                               Optional ByVal ColumnType As ColumnType = STAT.ColumnType.All, _
                               Optional ByVal msg As String = "", Optional ByVal OneItem As Boolean = False) As Boolean

        Dim NewSelect As Integer
        Dim ItemIsInserted As Boolean
        Dim ItemIndex As Integer
        Dim Pos As Integer
        Dim Ret As Boolean

        Dim indexList As New ArrayList
        Dim Index As Integer
        Dim VarCol As Variable

        Try
            Cursor.Current = Cursors.WaitCursor
            With lstSource
                If .Items.Count = 0 Then
                    Beep()
                    Exit Function
                End If

                ' Check vars count in new variable list
                If OneItem AndAlso (lstDestination.Items.Count > 0 Or lstSource.SelectedItems.Count > 1) Then
                    MsgBox(mainRes.GetString("select.one.only"), MsgBoxStyle.Critical)
                    Return Nothing
                End If

                ' Search for item's index in the list
                For ItemIndex = 0 To .Items.Count - 1
                    ' The type test ANDs bit flags: a Number column (4) passes ColumnType.All
                    ' (1023) or Number Or Percent (36), while a Text column (2) fails 36 and stays
                    ' in the source.
                    If .GetSelected(ItemIndex) Then
                        ' Value search
                        VarCol = CType(.Items(ItemIndex), Variable)

                        ' Check if the variable have the good columntype
                        If (VarCol.ColumnType And ColumnType) <> 0 Then

                            ' On récupère l'index de la VarCol !!!
                            Index = VarCol.ColumnIndex

                            ' Recherche de la position de l'item dans la liste
                            Pos = ItemPos(Index, lstDestination, True)

                            ' Insertion de l'item sélectionné dans la liste destination
                            lstDestination.Items.Insert(Pos, VarCol)

                            ' Enregistre la variable pour la remuée ultérieurement
                            indexList.Add(VarCol)
                        End If
                    End If
                Next

                ' On teste si tout est OK avant de bouger
                If indexList.Count = 0 And msg <> "" Then
                    ' If nothing passed the filter and a message was given, it is shown and the
                    ' function gives False; with no message the function goes on with nothing
                    ' moved.
                    MsgBox(msg, MsgBoxStyle.Exclamation)
                    Return Nothing
                End If

                ' On passe ensuite à la suppression des items transférés
                ' dans la liste destination.

                ' Bouclage sur les indexes de la cible
                For Each VarCol In indexList

                    ' Recherche de l'item dans la liste et repositionnement sur son index
                    Index = .Items.IndexOf(VarCol)

                    ' Suppression de l'item de la liste
                    .Items.Remove(VarCol)

                Next

                ' On vérifie si l'index de l'objet destination n'est pas Null
                If Index = .Items.Count Then Index -= 1
                ' Si c'est le cas le focus n'est pas donné à l'item
                If Index >= 0 Then
                    ' Selection de l'item à l'index
                    .SetSelected(Index, True)
                End If

                ' Déselection de l'index destination dans la source
                With lstDestination
                    ' The destination ends with only the last inserted variable selected.
                    For ItemIndex = 0 To .Items.Count - 1
                        lstDestination.SetSelected(ItemIndex, False)
                    Next
                    ' Selection du nouvel item
                    .SelectedIndex = Pos
                End With

                ' On vérifie ici si la liste est vide => le focus devient non actif dans cette liste
                If .Items.Count = 0 Then
                    ' Once the source is empty, focus passes to the destination list.
                    lstDestination.Focus()
                End If

            End With

        Catch exp As Exception
            SetMessage(exp)
        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Function


#End Region

#Region " Initialize ArrayList "

    ''' <summary>
    ''' Entry 0 is the localized default; entry n + 1 is the string for n digits, 0 to 9. Nothing
    ''' clears the list first, so a second call appends another full set.
    ''' </summary>
    Public Function InitializeDigitsAfterDecimal() As Boolean
        Try
            With DigitsAfterDecimals
                .Add(mainRes.GetString("default"))
                .Add("0")
                .Add("1")
                .Add("2")
                .Add("3")
                .Add("4")
                .Add("5")
                .Add("6")
                .Add("7")
                .Add("8")
                .Add("9")
            End With
            m_DigitsAfterDecimalActivated = True
        Catch exp As Exception
            SetMessage(exp)
        End Try
    End Function

    ''' <summary>
    ''' The flag is set only after every Distribution was built; an exception in one constructor
    ''' leaves it False, with the earlier entries kept.
    ''' </summary>
    Public Function InitializeDistribution() As Boolean
        Try
            With Distributions
                .Add(New Distribution(DistributionFunction.Beta))
                .Add(New Distribution(DistributionFunction.Binomial))
                .Add(New Distribution(DistributionFunction.ChiSquare))
                .Add(New Distribution(DistributionFunction.Exponential))
                .Add(New Distribution(DistributionFunction.Gamma))
                .Add(New Distribution(DistributionFunction.F))
                .Add(New Distribution(DistributionFunction.Geometric))
                .Add(New Distribution(DistributionFunction.Gumbel))
                .Add(New Distribution(DistributionFunction.HyperGeometric))
                .Add(New Distribution(DistributionFunction.LogNormal))
                .Add(New Distribution(DistributionFunction.NegativeBinomial))
                .Add(New Distribution(DistributionFunction.Normal))
                .Add(New Distribution(DistributionFunction.Poisson))
                .Add(New Distribution(DistributionFunction.t))
                .Add(New Distribution(DistributionFunction.Weibull))
            End With
            m_DistributionActivated = True
        Catch exp As Exception
            SetMessage(exp)
        End Try
    End Function

    Public Function InitializeCultureInfo() As Boolean
        Dim Culture As Globalization.CultureInfo
        Try
            ' SpecificCultures returns only cultures tied to a region, so language-only cultures
            ' are not listed.
            For Each Culture In Globalization.CultureInfo.GetCultures(Globalization.CultureTypes.SpecificCultures)
                CultureInfos.Add(Culture)
            Next
            m_CultureInfoActivated = True
        Catch exp As Exception
            SetMessage(exp)
        End Try
    End Function

    Public Function InitializeStatistic() As Boolean
        Try
            With Statistics
                .Add(New Statistic(STAT.CommonStatistic.CSS))
                .Add(New Statistic(STAT.CommonStatistic.CV))
                .Add(New Statistic(STAT.CommonStatistic.KURT))
                .Add(New Statistic(STAT.CommonStatistic.MAX))
                .Add(New Statistic(STAT.CommonStatistic.MEAN))
                .Add(New Statistic(STAT.CommonStatistic.HMEAN))
                .Add(New Statistic(STAT.CommonStatistic.GMEAN))
                .Add(New Statistic(STAT.CommonStatistic.MIN))
                .Add(New Statistic(STAT.CommonStatistic.MODE))
                .Add(New Statistic(STAT.CommonStatistic.NOBS))
                .Add(New Statistic(STAT.CommonStatistic.N))
                .Add(New Statistic(STAT.CommonStatistic.NMISS))
                .Add(New Statistic(STAT.CommonStatistic.RANGE))
                .Add(New Statistic(STAT.CommonStatistic.SKEW))
                .Add(New Statistic(STAT.CommonStatistic.STDDEV))
                .Add(New Statistic(STAT.CommonStatistic.STDDEVP))
                .Add(New Statistic(STAT.CommonStatistic.STDERR))
                .Add(New Statistic(STAT.CommonStatistic.SUM))
                .Add(New Statistic(STAT.CommonStatistic.USS))
                .Add(New Statistic(STAT.CommonStatistic.VAR))
                .Add(New Statistic(STAT.CommonStatistic.VARP))
                .Add(New Statistic(STAT.CommonStatistic.MEDIAN))
                .Add(New Statistic(STAT.CommonStatistic.P1))
                .Add(New Statistic(STAT.CommonStatistic.P5))
                .Add(New Statistic(STAT.CommonStatistic.P10))
                .Add(New Statistic(STAT.CommonStatistic.P90))
                .Add(New Statistic(STAT.CommonStatistic.P95))
                .Add(New Statistic(STAT.CommonStatistic.P99))
                .Add(New Statistic(STAT.CommonStatistic.Q1))
                .Add(New Statistic(STAT.CommonStatistic.Q3))
            End With
            m_StatisticActivated = True
        Catch exp As Exception
            SetMessage(exp)
        End Try
    End Function

    ''' <summary>
    ''' Each XEvent pairs a notification's sound name, its CommonEvent value and its on/off option,
    ''' in the order listed.
    ''' </summary>
    Public Function InitializedEvent() As Boolean
        Try
            With Events
                .Add(New XEvent(gsNotificationNewMessage, CommonEvent.newmessage, optNotificationNewMessage))
                .Add(New XEvent(gsNotificationBadLevel, CommonEvent.badlevel, optNotificationBadLevel))
                .Add(New XEvent(gsNotificationAutoAddLevel, CommonEvent.autolevel, optNotificationAutoAddLevel))
                .Add(New XEvent(gsNotificationNewLine, CommonEvent.newline, optNotificationNewLine))
                .Add(New XEvent(gsNotificationProtected, CommonEvent.protect, optNotificationProtected))
                .Add(New XEvent(gsNotificationNewReport, CommonEvent.newreport, optNotificationNewReport))
                .Add(New XEvent(gsNotificationSpeechNewLine, CommonEvent.speech, optNotificationSpeechNewLine))
                .Add(New XEvent(gsNotificationNewPage, CommonEvent.newpage, optNotificationNewPage))
            End With
            m_EventActivated = True
        Catch exp As Exception
            SetMessage(exp)
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Lists the open books with any * removed from their titles, selects the active window's
    ''' entry, and ends with a new-book entry whose data is Nothing.
    ''' </summary>
    Public Function GetListBook(ByVal CBO As ComboBox) As Boolean
        Dim oForm As Form
        Dim ItemIndex As Integer
        For Each oForm In fMainForm.MdiChildren
            If TypeOf oForm Is frmBook Then
                ItemIndex = CBO.Items.Add(New XData(oForm, oForm.Text.Replace("*", "")))
                If oForm Is fMainForm.ActiveMdiChild Then CBO.SelectedIndex = ItemIndex
            End If
        Next

        CBO.Items.Add(New XData(Nothing, mainRes.GetString("getlist.book.new")))
    End Function

    Public Function ReportWindowExist() As Boolean
        Dim oForm As Form
        For Each oForm In fMainForm.MdiChildren
            If TypeOf oForm Is frmReport Then Return True
        Next
    End Function

    ''' <summary>
    ''' Lists the open reports, then the new-report entry, and selects entry 0: the first report or,
    ''' with none open, the new-report entry.
    ''' </summary>
    Public Function GetListReport(ByVal CBO As ComboBox) As Boolean
        Dim oForm As Form
        For Each oForm In fMainForm.MdiChildren
            If TypeOf oForm Is frmReport Then
                CBO.Items.Add(New XData(oForm, oForm.Text.Replace("*", "")))
            End If
        Next

        CBO.Items.Add(New XData(Nothing, mainRes.GetString("getlist.repport.new")))
        CBO.SelectedIndex = 0
    End Function

    ''' <summary>
    ''' Down inserts a copy two places later and removes the original, so the item moves one place:
    ''' in a, b, c, moving b down gives a, b, c, b, then a, c, b. Up inserts one place earlier and
    ''' removes the original, now one place later. The first item can't go up nor the last down;
    ''' both beep.
    ''' </summary>
    Public Function ListBoxMoveItem(ByVal down As Boolean, ByRef lst As ListBox, ByRef al As ArrayList) As Boolean
        Try
            Dim Index As Integer
            Dim Value As Object
            If down Then
                With lst
                    If .SelectedIndex < 0 Or .SelectedIndex = .Items.Count - 1 Then
                        Beep()
                        Exit Function
                    End If
                    Index = .SelectedIndex
                    Value = .SelectedItem
                    .Items.Insert(Index + 2, Value)
                    .Items.RemoveAt(Index)
                    .SetSelected(Index + 1, True)
                End With
                With al
                    ' The ArrayList gets the same insert and removal, so it stays index-for-index
                    ' with the list.
                    .Insert(Index + 2, Value)
                    .RemoveAt(Index)
                End With
            Else
                With lst
                    If .SelectedIndex <= 0 Then
                        Beep()
                        Exit Function
                    End If
                    Index = .SelectedIndex
                    Value = .SelectedItem
                    .Items.Insert(Index - 1, Value)
                    .Items.RemoveAt(Index + 1)
                    .SetSelected(Index - 1, True)

                End With
                With al
                    .Insert(Index - 1, Value)
                    .RemoveAt(Index + 1)
                End With
            End If
        Catch exp As Exception
        End Try

    End Function

    ''' <summary>
    ''' Same move without a backing ArrayList; any exception is swallowed.
    ''' </summary>
    Public Function ListBoxMoveItem(ByVal down As Boolean, ByRef lst As ListBox) As Boolean
        Try
            Dim Index As Integer
            Dim Value As Object
            If down Then
                With lst
                    If .SelectedIndex < 0 Or .SelectedIndex = .Items.Count - 1 Then
                        Beep()
                        Exit Function
                    End If
                    Index = .SelectedIndex
                    Value = .SelectedItem
                    .Items.Insert(Index + 2, Value)
                    .Items.RemoveAt(Index)
                    .SetSelected(Index + 1, True)
                End With
            Else
                With lst
                    If .SelectedIndex <= 0 Then
                        Beep()
                        Exit Function
                    End If
                    Index = .SelectedIndex
                    Value = .SelectedItem
                    .Items.Insert(Index - 1, Value)
                    .Items.RemoveAt(Index + 1)
                    .SetSelected(Index - 1, True)

                End With
            End If
        Catch exp As Exception
        End Try

    End Function


    ''' <summary>
    ''' Without Tied a value already in al is refused and gives False; with Tied duplicates are
    ''' allowed. The list and al always get the same insert at the same index.
    ''' </summary>
    Public Function ListBoxAddItem(ByVal Value As Object, ByRef lst As ListBox, ByVal al As ArrayList, Optional ByVal SelectNewItem As Boolean = False, Optional ByVal Sorted As Boolean = False, Optional ByVal Tied As Boolean = False) As Boolean
        If Not Tied AndAlso al.Contains(Value) Then Return False
        Dim Index As Integer
        Dim val1 As Double
        Dim ItemIndex As Integer
        Dim first As Boolean
        With lst
            .BeginUpdate()
            ' Clearing the selection first means that, without SelectNewItem, nothing is selected
            ' afterwards.
            .SelectedIndex = -1
            If Sorted Then
                ' Sorted order is numeric: the value's CVal against each item's Val, placing it
                ' before the first larger item, e.g. 6 into 1, 5, 9 lands at index 2. A
                ' non-numeric value counts as 0.
                val1 = CVal(Value)
                first = True
                For ItemIndex = 0 To .Items.Count - 1
                    If val1 < Val(.Items(ItemIndex)) Then
                        .Items.Insert(ItemIndex, Value)
                        al.Insert(ItemIndex, Value)
                        first = False
                        If SelectNewItem Then .SelectedIndex = ItemIndex
                        Exit For
                    End If
                Next
                If first Then
                    Index = .Items.Add(Value)
                    al.Add(Value)
                    If SelectNewItem Then .SelectedIndex = Index
                End If
            Else
                Index = .Items.Add(Value)
                al.Add(Value)
                If SelectNewItem Then .SelectedIndex = Index
            End If
            .EndUpdate()
        End With
        Return True
    End Function

    ''' <summary>
    ''' Widest text among XSheet and XData items, measured with an auto-sizing Label; other items
    ''' keep the previous text, and 18 is added when there are more items than the drop-down shows
    ''' at once.
    ''' </summary>
    Public Function GetPreferredDropDownWidth(ByVal CBO As ComboBox) As Integer
        Dim Index As Integer
        Dim Width As Integer
        Dim Label As New System.Windows.Forms.Label
        Label.AutoSize = True
        With CBO
            For Index = 0 To .Items.Count - 1
                If TypeOf .Items(Index) Is XSheet Then
                    Label.Text = CType(.Items(Index), XSheet).Text
                ElseIf TypeOf .Items(Index) Is XData Then
                    Label.Text = CType(.Items(Index), XData).Text
                End If
                Width = Math.Max(Width, Label.PreferredWidth)
            Next
            If .Items.Count > .MaxDropDownItems Then
                Width += 18
            End If
        End With
        Return Width
    End Function

    ''' <summary>
    ''' Here the list itself is the duplicate check; an item already present leaves the list
    ''' untouched and gives False, the default.
    ''' </summary>
    Public Function ListBoxAddItem(ByVal Value As Object, ByRef lst As ListBox, Optional ByVal SelectNewItem As Boolean = False, Optional ByVal Sorted As Boolean = False) As Boolean
        Dim Index As Integer
        With lst
            If .Items.Contains(Value) Then

            Else
                .BeginUpdate()
                .SelectedIndex = -1
                If Sorted Then
                    Dim val1 As Double = Val(Value)
                    Dim first As Boolean = True
                    Dim i As Integer
                    For i = 0 To .Items.Count - 1
                        If val1 < Val(.Items(i)) Then
                            .Items.Insert(i, Value)
                            first = False
                            If SelectNewItem Then .SelectedIndex = i
                            Exit For
                        End If
                    Next
                    If first Then
                        Index = .Items.Add(Value)
                        If SelectNewItem Then .SelectedIndex = Index
                    End If
                Else
                    Index = .Items.Add(Value)
                    If SelectNewItem Then .SelectedIndex = Index
                End If
                .EndUpdate()
                Return True
            End If
        End With

    End Function


    ''' <summary>
    ''' Same add for a combo box: duplicates are refused, sorted inserts compare Val values, and
    ''' only a real add gives True.
    ''' </summary>
    Public Function ComboBoxAddItem(ByVal Value As Object, ByRef cbo As ComboBox, Optional ByVal SelectNewItem As Boolean = False, Optional ByVal Sorted As Boolean = False) As Boolean
        Dim Index As Integer
        With cbo
            If .Items.Contains(Value) Then

            Else
                .BeginUpdate()
                .SelectedIndex = -1
                If Sorted Then
                    Dim val1 As Double = Val(Value)
                    Dim first As Boolean = True
                    Dim i As Integer
                    For i = 0 To .Items.Count - 1
                        If val1 < Val(.Items(i)) Then
                            .Items.Insert(i, Value)
                            first = False
                            If SelectNewItem Then .SelectedIndex = i
                            Exit For
                        End If
                    Next
                    If first Then
                        Index = .Items.Add(Value)
                        If SelectNewItem Then .SelectedIndex = Index
                    End If
                Else
                    Index = .Items.Add(Value)
                    If SelectNewItem Then .SelectedIndex = Index
                End If
                .EndUpdate()
                Return True
            End If

        End With
    End Function

    ''' <summary>
    ''' Replaces the selected entry in al and in the list; the same object already at that index, no
    ''' selection or a Nothing value change nothing.
    ''' </summary>
    Public Function ListBoxChangeItem(ByVal Value As Object, ByRef lst As ListBox, ByRef al As ArrayList, Optional ByVal SelectChangedItem As Boolean = True) As Boolean
        Try
            Dim Index As Integer
            If lst.SelectedItem Is Nothing Or Value Is Nothing Then Exit Function
            Index = lst.SelectedIndex
            With al
                If .Item(Index) Is Value Then Exit Function
                .Item(Index) = Value
            End With

            With lst
                ' RemoveAt then Insert makes the list show the new item's text.
                .Items.RemoveAt(Index)
                .Items.Insert(Index, Value)
                If SelectChangedItem Then .SelectedIndex = Index
            End With
        Catch exp As Exception
            ' Any exception only beeps and gives False.
            Beep()
        End Try
    End Function

    ''' <summary>
    ''' Same replace for a combo box; the changed entry is always reselected.
    ''' </summary>
    Public Function ComboBoxChangeItem(ByVal Value As Object, ByRef cbo As ComboBox, ByRef al As ArrayList) As Boolean
        Try
            Dim Index As Integer
            If cbo.SelectedItem Is Nothing Or Value Is Nothing Then Exit Function
            Index = cbo.SelectedIndex
            With al
                If .Item(Index) Is Value Then Exit Function
                .Item(Index) = Value
            End With

            With cbo
                .Items.RemoveAt(Index)
                .Items.Insert(Index, Value)
                .SelectedIndex = Index
            End With
        Catch exp As Exception
            Beep()
        End Try
    End Function

    ''' <summary>
    ''' The ArrayList entry is removed first, while SelectedIndex still names it. The same index is
    ''' then selected again, or the one before when the last item went: removing the only item sets
    ''' -1 and leaves nothing selected.
    ''' </summary>
    Public Function ListBoxRemoveItem(ByRef lst As ListBox, ByRef al As ArrayList, Optional ByVal SelectNextItem As Boolean = True) As Boolean
        Dim old As Integer
        With lst
            If .SelectedItem Is Nothing Then Exit Function
            old = .SelectedIndex
            al.RemoveAt(.SelectedIndex)
            .Items.Remove(.SelectedItem)
            If SelectNextItem Then
                If old < .Items.Count Then
                    .SelectedIndex = old
                Else
                    .SelectedIndex = old - 1
                End If
            End If
        End With
    End Function
#End Region

#Region " Analyze "

    ''' <summary>
    ''' Sorted non-empty values from the clip text, then reduced to one of each.
    ''' </summary>
    Public Function GetUniqueValues(ByVal ClipValue As String, ByVal NonEmptyRowCount As Integer) As String()
        Return GetUniqueValues(GetSortedNonEmptyValues(ClipValue, NonEmptyRowCount))
    End Function

    ''' <summary>
    ''' Expects sorted input and keeps an item only when it differs from its neighbour: a, a, b, c,
    ''' c gives a, b, c. An empty array fails at Items(0).
    ''' </summary>
    Public Function GetUniqueValues(ByVal Items() As String) As String()
        Dim UniqueItems() As String
        Dim ItemIndex As Integer
        Dim Index As Integer
        ReDim UniqueItems(Items.Length)
        UniqueItems(0) = Items(0)
        For ItemIndex = 1 To Items.Length - 1
            If Items(ItemIndex) <> Items(ItemIndex - 1) Then
                Index += 1
                UniqueItems(Index) = Items(ItemIndex)
            End If
        Next
        ReDim Preserve UniqueItems(Index)
        Return UniqueItems
    End Function

    ''' <summary>
    ''' Sorts with a scratch SheetView: the clip text is pasted in column 0, the rows are sorted,
    ''' and the sorted text is read back. It is then pasted again, and RowCount cut to the count of
    ''' non-empty rows.
    ''' </summary>
    Public Function GetSortedNonEmptyValues(ByVal ClipValue As String, ByVal NonEmptyRowCount As Integer) As String()
        Dim SortedItems() As String
        Dim SheetView As New SheetView
        Dim SortedSheetItems As String
        With SheetView
            .RowCount = NonEmptyRowCount
            .SetClip(-1, 0, -1, 1, ClipValue)

            ' Sorting items
            .SortRows(0, True)
            SortedSheetItems = .GetClipValue(-1, 0, -1, 1)

            ' Surpression des cases vides (on conserve les items uniques)
            .Reset()

            ' Collage des items trié dans la Spread
            .RowCount = NonEmptyRowCount
            .SetClipValue(-1, 0, -1, 1, SortedSheetItems)

            ' Suppression des items vides
            .RowCount = .NonEmptyRowCount

            ' Récupération des items uniques
            SortedItems = .GetClipValue(-1, 0, -1, 1).Replace(ControlChars.Cr, "").Split(ControlChars.Lf)
            ' ReDim Preserve keeps exactly RowCount items, dropping any extra piece the split
            ' leaves after the last line break.
            ReDim Preserve SortedItems(.RowCount - 1)

        End With
        Return SortedItems

    End Function

    ''' <summary>
    ''' Array.Sort sorts the passed array itself, so the caller's array comes back reordered;
    ''' duplicates are then adjacent and one pass finds them.
    ''' </summary>
    Public Function ContainsDuplicatedItem(ByVal Items() As String) As Boolean
        Dim ItemsCopy() As String = CType(Items.Clone, String())
        Array.Sort(Items)
        Dim Index As Integer
        For Index = 1 To Items.Length - 1
            If Items(Index) = Items(Index - 1) Then Return True
        Next
    End Function

    ''' <summary>
    ''' Index is set to the last place of the repeated value in the unsorted copy: b, a, b gives 2.
    ''' When there is no duplicate, Index is left as it was.
    ''' </summary>
    Public Function ContainsDuplicatedItem(ByVal Items() As String, ByRef Index As Integer) As Boolean
        Dim ItemsCopy() As String = CType(Items.Clone, String())
        Array.Sort(Items)
        Dim ItemIndex As Integer
        For ItemIndex = 1 To Items.Length - 1
            If Items(ItemIndex) = Items(ItemIndex - 1) Then
                Index = Array.LastIndexOf(ItemsCopy, Items(ItemIndex))
                Return True
            End If
        Next
    End Function

    ' Vérifie la validité d'une formule et retourne un nom de variable exploitable par le parser
    ' Retourne nothing si la formule est erronée
    Public Function FormulaIsValid(ByVal SheetView As SheetView, ByVal txtFormula As TextBox) As String
        ' Column labels in the formula are rewritten as references to row 1 of their column, e.g.
        ' Height in column A makes Height*2 read A1*2. Replace matches the label anywhere in the
        ' text as a plain substring.
        Dim Formula As String = txtFormula.Text.Trim
        Dim Sheet As New SheetView
        Try
            With SheetView
                ' No name in original formula,
                ' replace name with first cell reference [A1, A2, ...]

                Dim Column As FarPoint.Win.Spread.Column
                For Each Column In .Columns

                    If Column.Index > .NonEmptyColumnCount Then Exit For

                    ' Column is not empty and its name is not a cell reference
                    If .ColumnHeader.Cells(0, Column.Index).Text <> "" AndAlso Column.Label.ToLower <> .GetColumnAutoText(Column.Index).ToLower Then
                        Formula = Formula.Replace(Column.Label, .GetColumnAutoText(Column.Index) & "1")
                    End If
                Next

            End With

            ' Assigning the formula to a scratch sheet's column makes Spread parse it. A bad
            ' formula throws ParseException, shown to the user with the whole text selected for
            ' correction, and the function then gives Nothing.
            Sheet.Columns(0).Formula = Formula
            Return (Formula)

        Catch exp As ParseException
            MsgBox(mainRes.GetString("formula.error") & ControlChars.CrLf & exp.Message, MsgBoxStyle.Exclamation)
            With txtFormula
                .SelectionStart = 0
                .SelectionLength = .TextLength
                .Focus()
            End With
        Catch exp As Exception
            ' Other exceptions are reported through SetMessage; the function again gives Nothing.
            SetMessage(exp)
        End Try
    End Function

#End Region

#Region " Row "

    Public Function RowMoveCopy(ByVal fromRowIndex As Integer, ByVal fromRowIndex2 As Integer, ByVal fromSheetView As SheetView, _
                                ByVal toRowIndex As Integer, ByVal toSheetView As SheetView, _
                                ByVal Effect As DataEffects, Optional ByVal Overwrite As Boolean = True, _
                                Optional ByVal LastRow As Boolean = False) As Boolean

        Dim i As Integer

        ' The range is inclusive: rows 3 to 5 give RowCount 3.
        Dim RowCount As Integer = fromRowIndex2 - fromRowIndex + 1
        ' A sheet must keep one row, so moving out all of its rows is refused.
        If Effect = DataEffects.Move AndAlso RowCount = fromSheetView.RowCount Then
            MsgBox(mainRes.GetString("row.count>0"), MsgBoxStyle.Exclamation)
            Return Nothing
        End If

        Dim LastItem As Integer
        ' With LastRow one row fewer is inserted: 3 rows give 2 inserted rows.
        If LastRow Then LastItem = 1

        With toSheetView
            If Not Overwrite Then
                ' Each Add inserts a row at toRowIndex and pushes the rows below it down; 3 rows
                ' inserted at 2 move a source block at 5 to 7 to 8 to 10.
                For i = 1 To RowCount - LastItem
                    .Rows(toRowIndex).Add()
                Next
                ' Source rows at or below the target were pushed down by the inserted rows.
                If fromSheetView Is toSheetView AndAlso fromRowIndex >= toRowIndex Then fromRowIndex += RowCount - LastItem : fromRowIndex2 += RowCount - LastItem
            End If
            ' The header text is read before a Move removes the source rows.
            Dim RowLabels As String = fromSheetView.RowHeader.GetClipValue(fromRowIndex, 0, RowCount, 1)

            If fromSheetView Is toSheetView Then
                If Effect = DataEffects.Move Then
                    ' With -1 for the columns the range covers whole rows; the emptied source rows
                    ' are then removed.
                    .MoveRange(fromRowIndex, -1, toRowIndex, -1, RowCount, -1, False)
                    .Rows(fromRowIndex, fromRowIndex2).Remove()
                    ' Removing source rows above the target pulled the moved rows up.
                    If toRowIndex > fromRowIndex2 Then toRowIndex -= RowCount
                Else
                    .CopyRange(fromRowIndex, -1, toRowIndex, -1, RowCount, -1, False)
                End If
            Else
                ' Needed to prevent "jump" when a first variable is dragged 
                ' from one book's sheet to another book's sheet
                .ColumnCount = Math.Max(.ColumnCount, fromSheetView.ColumnCount)

                ' Clip value
                Dim ClipValue As String = fromSheetView.GetClipValue(fromRowIndex, -1, RowCount, -1)
                ' Across sheets the cells travel as clip text, so their values arrive but cell
                ' formats stay behind; a Move then removes the source rows.
                .SetClipValue(toRowIndex, -1, RowCount, -1, ClipValue)

                If Effect = DataEffects.Move Then fromSheetView.Rows(fromRowIndex, fromRowIndex2).Remove()
            End If

            ' The header labels read earlier are pasted at the target rows for both effects and
            ' both cases.
            .RowHeader.SetClipValue(toRowIndex, 0, RowCount, 1, RowLabels)
        End With

        ' Neither sheet's book is marked changed here; only the right pane is rebuilt.
        UpdateRightPane()
        Return True
    End Function

#End Region

#Region " File "


    ''' <summary>
    ''' The extension is lowered before comparing, so .VST also counts; a name without an extension
    ''' gives an empty one and False.
    ''' </summary>
    Public Function IsGaldaNexFile(ByVal FileName As String) As Boolean
        Dim Extension As String = System.IO.Path.GetExtension(FileName).ToLower
        Return Extension = ".vst" OrElse Extension = ".vsc" OrElse Extension = ".vsc3d" OrElse Extension = ".vsr"
    End Function

#End Region

#Region " System Information "
    ''' <summary>
    ''' Five labelled lines, each ended by NewLineStr; another separator, e.g. a tab, puts them all
    ''' on one line.
    ''' </summary>
    Function GetUserInfo(Optional ByVal NewLineStr As String = vbNewLine) As String
        Dim VersionInfo As FileVersionInfo = FileVersionInfo.GetVersionInfo(System.Reflection.Assembly.GetExecutingAssembly.Location)
        GetUserInfo &= "Product: " & VersionInfo.ProductName & NewLineStr
        GetUserInfo &= "Edition: " & CurrentLicense.EditionTitle & NewLineStr
        GetUserInfo &= "User Input Language: " & MySystem.UICulture.DisplayName & NewLineStr
        GetUserInfo &= "User Regional Culture: " & MySystem.Culture.DisplayName & NewLineStr
        GetUserInfo &= "System Version: " & Environment.OSVersion.Version.ToString & NewLineStr

    End Function

#End Region

#Region " Fit Distribution "
    Public Function CriticalValueKSOne(ByVal alpha As Double, ByVal N As Integer) As Double
        Dim treReturn, Table_alpha As Double
        Dim treLine, treTemp As String
        Dim Temp As String()
        Try

            ' Select Case compares the Double exactly, so alpha must be one of the five listed
            ' levels; any other value leaves Table_alpha at 0 and treLine unset.
            Select Case alpha
                Case 0.01
                    Table_alpha = 1.6
                    treLine = mainRes.GetString("critical.value.ks.01")
                Case 0.05
                    Table_alpha = 1.36
                    treLine = mainRes.GetString("critical.value.ks.05")
                Case 0.1
                    Table_alpha = 1.22
                    treLine = mainRes.GetString("critical.value.ks.10")
                Case 0.15
                    Table_alpha = 1.14
                    treLine = mainRes.GetString("critical.value.ks.15")
                Case 0.2
                    Table_alpha = 1.07
                    treLine = mainRes.GetString("critical.value.ks.20")
            End Select
            Temp = Split(treLine, vbTab)
            ' Above 35 observations the large-sample value Table_alpha / √N is used: alpha 0.05
            ' and N 100 give 1.36 / 10 = 0.136.
            If N > 35 Then treReturn = Table_alpha / Math.Sqrt(N) : Exit Try
            ' Otherwise the value is field N, counting from 0, of the tab-separated resource line;
            ' a missing or non-numeric field throws and is reported.
            treReturn = CDbl(Temp(N))
        Catch exp As Exception
            SetMessage(exp)
        Finally
            Temp = Nothing
            ' The Finally sets the result on every path, Exit Try included; after an error it is
            ' whatever treReturn held, 0 if never set.
            CriticalValueKSOne = treReturn
        End Try
    End Function

    Public Function CriticalValueKSTwo(ByVal n1 As Integer, ByRef n2 As Integer, ByVal dAlpha As Double) As Double

        Dim Table_alpha As Double
        Select Case dAlpha
            Case 0.1
                Table_alpha = 1.22
            Case 0.05
                Table_alpha = 1.36
            Case 0.025
                Table_alpha = 1.48
            Case 0.01
                Table_alpha = 1.63
            Case 0.005
                Table_alpha = 1.73
            Case 0.001
                Table_alpha = 1.95
        End Select
        ' c(α) × √((n1 + n2) / (n1 × n2)): α 0.05 with n1 = n2 = 50 gives 1.36 × √(100 / 2500) =
        ' 1.36 × 0.2 = 0.272. An unlisted α leaves c at 0 and gives 0.
        CriticalValueKSTwo = Table_alpha * Math.Sqrt((n1 + n2) / (n1 * n2))
    End Function

#End Region

#Region " LOG SECTION "

    'Save userinfo in log file
    Public Function SetLogHeader() As String
        Dim FolderInfo As FileVersionInfo = FileVersionInfo.GetVersionInfo(System.Reflection.Assembly.GetExecutingAssembly.Location)
        ' Long date, long time, product name and file version of the running assembly, on one
        ' line.
        SetLogHeader = FormatDateTime(Now, DateFormat.LongDate) & "  " & FormatDateTime(Now, DateFormat.LongTime) & "       " & FolderInfo.ProductName & "  Version " & FolderInfo.FileVersion
    End Function

#End Region

#Region " TabStop Function "


    Public TabStopCrossTab() As Object = {2, 4, 6, 8, 10, 12, 14}

    Public TabStopSummary() As Object = {3, 5, 7, 9, 11, 13, 15}

    Public TabStopRegression() As Object = {3, 5, 7, 9, 11, 13, 15, 17, 19, 21, 23, 25, 27, 29, 31, 33, 35}
    Public TabStopRegressionCurve() As Object = {3, 5, 7, 9, 11, 13, 15}
    Public TabStopRegressionCurveShort() As Object = {3, 5, 8, 10, 11, 13, 15, 18}

    Public TabStopChi2() As Object = {3, 5, 7, 9, 11, 13, 15}

    Public TabStopParam() As Object = {3, 5, 7, 9, 11, 13, 15}

    Public TabStopNonParam() As Object = {3, 5, 7, 9, 11, 13, 15}


    ''' <summary>
    ''' Checks the combo's text as a new tab stop. It must be numeric and from 0 to 64, and a list
    ''' with more than 32 items takes no more. An existing stop is only selected; a new one is
    ''' inserted in numeric order and the text is cleared. Only a real add gives True.
    ''' </summary>
    Public Function SetTabStop(ByRef cbo As ComboBox) As Boolean
        With cbo
            Dim dTemp As Double
            If .Text.Trim = "" Then Exit Function
            If Not IsNumeric(.Text.Trim) Then
                MsgBox(mainRes.GetString("value.numeric.false"), MsgBoxStyle.Information)
                .Focus()
                Exit Function
            End If

            dTemp = CVal(.Text.Trim)
            If dTemp < 0 Or dTemp > 64 Then
                MsgBox(mainRes.GetString("tabstop.novalid"), MsgBoxStyle.Exclamation)
                .Focus()
                Exit Function
            End If

            If .Items.Count > 32 Then
                MsgBox(mainRes.GetString("list.overflow"), MsgBoxStyle.Exclamation)
                .Focus()
                Exit Function
            End If

            ' Items are stored as Doubles, so the boxed dTemp matches an existing stop by value.
            If .Items.Contains(dTemp) Then
                .SelectionStart = 0
                .SelectionLength = .Text.Length
                .SelectedIndex = .Items.IndexOf(dTemp)
                .Focus()
                Exit Function
            End If
            ComboBoxAddItem(dTemp, cbo, , True)

            .Text = ""

            .Focus()
            Return True
        End With
    End Function

    ''' <summary>
    ''' Parses an axis pair such as 1x2 into the stored form 1 x 2. The text is lowered first, so
    ''' 1X2 works too; it must split on x into exactly two numeric parts. A repeat selects the
    ''' existing entry, and the list refuses more than 32 items as SetTabStop does.
    ''' </summary>
    Public Function SetBiplotAxis(ByRef cbo As ComboBox) As Boolean
        With cbo
            Dim Temp() As String
            Dim AxisString As String

            ' Pas de valeur on sort
            AxisString = .Text.Trim.ToLower
            If AxisString = "" Then Exit Function

            ' On découpe les strings par rapport à x
            Temp = AxisString.Split(CChar("x"))
            If Temp.Length <> 2 Then
                MsgBox(mainRes.GetString("multivariate.plot.factor"), MsgBoxStyle.Information)
                .Focus()
                Exit Function
            End If

            ' On vérifie si les deux axes sont numériques
            If Not IsNumeric(Temp.GetValue(0)) Then
                MsgBox(mainRes.GetString("value.numeric.false"), MsgBoxStyle.Information)
                .Focus()
                Exit Function
            End If
            If Not IsNumeric(Temp.GetValue(1)) Then
                MsgBox(mainRes.GetString("value.numeric.false"), MsgBoxStyle.Information)
                .Focus()
                Exit Function
            End If

            ' On vérifie si la liste n'est pas en overflow
            If .Items.Count > 32 Then
                MsgBox(mainRes.GetString("list.overflow"), MsgBoxStyle.Exclamation)
                .Focus()
                Exit Function
            End If

            ' Trimming both parts makes " 1 x 3 " and "1x3" give the same entry, 1 x 3, so the
            ' duplicate test sees them as equal.
            If .Items.Contains(Temp(0).Trim & " x " & Temp(1).Trim) Then
                .SelectionStart = 0
                .SelectionLength = .Text.Length
                .SelectedIndex = .Items.IndexOf(Temp(0).Trim & " x " & Temp(1).Trim)
                .Focus()
                Exit Function
            End If
            ComboBoxAddItem(Temp(0).Trim & " x " & Temp(1).Trim, cbo, , True)

            .Text = ""
            .Focus()
            Return True
        End With
    End Function

#End Region


    ''' <summary>
    ''' Non-numeric input gives 0, the Double default, where CDbl alone would throw.
    ''' </summary>
    Public Function CVal(ByVal str As String) As Double
        If IsNumeric(str) Then CVal = CDbl(str)
    End Function

    Public Function CVal(ByVal str As Object) As Double
        If IsNumeric(str) Then CVal = CDbl(str)
    End Function

#Region " Sheet "
    ''' <summary>
    ''' The node key joins the book's file name and the sheet name, the tag wraps the sheet in a
    ''' Sheet, and its image 14 matches the sheet icon UltraTreeNode's right-pane list uses.
    ''' </summary>
    Public Function InsertSheetTreeNode(ByVal SheetView As SheetView, ByVal Book As frmBook, ByVal Index As Integer, Optional ByVal Selected As Boolean = False) As Boolean
        Dim Node As New UltraTreeNode
        With Node
            .Key = Book.FileName & SheetView.SheetName
            .Text = SheetView.SheetName
            .Tag = New Sheet(SheetView, Book)

            ' Node appearance setting
            .Override.NodeAppearance.Image = 14
            .Override.LabelEdit = DefaultableBoolean.True
        End With

        With GetBookNodeFrom(Book).Nodes
            ' An index below 0 or past the end appends; otherwise the node goes at that place
            ' among the book's sheet nodes.
            If Index < 0 Or Index >= .Count Then
                .Add(Node)
            Else
                .Insert(Index, Node)
            End If
        End With

        Node.Selected = Selected
    End Function

    ''' <summary>
    ''' Linear search of the right pane's items; Nothing when the column isn't listed, as when
    ''' another node is shown.
    ''' </summary>
    Public Function GetListViewItemFrom(ByVal Column As FarPoint.Win.Spread.Column) As ListViewItem
        Dim Item As ListViewItem
        For Each Item In fMainForm.lvwSession.Items
            If TypeOf Item.Tag Is Variable AndAlso CType(Item.Tag, Variable).Column Is Column Then
                Return Item
            End If
        Next
    End Function

    Public Function GetListViewItemFrom(ByVal SheetView As SheetView) As ListViewItem
        Dim Item As ListViewItem
        For Each Item In fMainForm.lvwSession.Items
            If TypeOf Item.Tag Is Sheet AndAlso CType(Item.Tag, Sheet).owner Is SheetView Then
                Return Item
            End If
        Next
    End Function

    ''' <summary>
    ''' Searches only the top level of treData; Nothing when no node's tag is this book.
    ''' </summary>
    Public Function GetBookNodeFrom(ByVal Book As frmBook) As UltraTreeNode
        Dim Node As UltraTreeNode
        For Each Node In fMainForm.treData.Nodes
            If Node.Tag Is Book Then
                Return Node
            End If
        Next
    End Function

    ''' <summary>
    ''' Looks only under treData book nodes tagged with this book, then compares each Sheet
    ''' wrapper's owner with the SheetView; Nothing when none matches.
    ''' </summary>
    Public Function GetSheetViewNodeFrom(ByVal Book As frmBook, ByVal SheetView As SheetView) As UltraTreeNode
        Dim n1, n2 As UltraTreeNode
        For Each n1 In fMainForm.treData.Nodes
            If n1.Tag Is Book Then
                For Each n2 In n1.Nodes
                    If CType(n2.Tag, Sheet).owner Is SheetView Then
                        Return n2
                    End If
                Next
            End If
        Next
    End Function

    ''' <summary>
    ''' Mono's list keeps the item last pressed, and a box selection begun, until the button's
    ''' release reaches it; a drag or a dialog opened by the press takes that release. The list's
    ''' item area is reset as the release would have reset it (.NET's list has no such part).
    ''' </summary>
    Friend Sub ResetListMouse(ByVal List As ListView)
        ' On a ListView without an item_control field, GetField gives Nothing and ?. skips the
        ' rest, so the call does nothing there.
        Dim itemArea As Object = GetType(ListView).GetField("item_control", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.GetValue(List)
        itemArea?.GetType().GetMethod("ResetMouseState", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(itemArea, Nothing)
    End Sub

    ''' <summary>
    ''' Refills the right-hand list view with the children of a session tree node, or of the active
    ''' node when none is given. The node can be a sheet (its columns), a book (its sheets), the
    ''' data, graph or report root (open documents), or anything else (child nodes by text). Nothing
    ''' happens while the pane is hidden.
    ''' </summary>
    Public Function UpdateRightPane(Optional ByVal Node As UltraTreeNode = Nothing) As Boolean

        If Not optRightPaneVisible Then Exit Function

        Dim Numbering As Integer
        With fMainForm
            ' < Flickering on Windows 2000
            .lvwSession.SuspendLayout()

            ' save the listview's current sorting scheme
            Dim oldsort As IComparer = .lvwSession.ListViewItemSorter
            ' With no sorter, items added below aren't sorted one by one; the saved sorter is put
            ' back at the end.
            .lvwSession.ListViewItemSorter = Nothing
            .lvwSession.Items.Clear()
            ' A press beside the items of the refilled list would otherwise reuse a removed item.
            ResetListMouse(.lvwSession)

            ' With no node given and no active node the list stays empty, and the sorter and
            ' layout are restored before leaving.
            If Node Is Nothing Then
                If .treSession.ActiveNode Is Nothing Then
                    .lvwSession.ListViewItemSorter = oldsort
                    .lvwSession.ResumeLayout()
                    Exit Function
                End If
                Node = .treSession.ActiveNode
            End If

            ' if node tag contains a sheet
            If TypeOf Node.Tag Is Sheet Then
                Dim Item As ListViewItem
                Dim Sheet As SheetView = CType(Node.Tag, Sheet).owner
                ' Size starts as the sheet's data row count, but each column's own Variable.Size
                ' replaces it before use.
                Dim Size As Integer = Sheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
                Dim Variable As Variable
                Dim Column As FarPoint.Win.Spread.Column

                For Each Column In Sheet.Columns
                    ' Only columns up to the last data column are listed. Each becomes a Variable
                    ' in its item's Tag, and the icon follows its ColumnType, with Empty and None
                    ' sharing 10 and Factor and Other sharing 8.
                    If Column.Index > Sheet.GetLastNonEmptyColumn(NonEmptyItemFlag.Data) Then Exit For

                    Variable = New Variable(Column, CType(Node.Tag, Sheet))
                    Size = Variable.Size
                    Item = .lvwSession.Items.Add(Column.Label)
                    Item.Tag = Variable
                    Select Case Variable.ColumnType
                        Case ColumnType.Currency
                            Item.ImageIndex = 6
                        Case ColumnType.DateTime
                            Item.ImageIndex = 7
                        Case ColumnType.Empty
                            Item.ImageIndex = 10
                        Case ColumnType.Factor
                            Item.ImageIndex = 8
                        Case ColumnType.General
                            Item.ImageIndex = 9
                        Case ColumnType.None
                            Item.ImageIndex = 10
                        Case ColumnType.Number
                            Item.ImageIndex = 11
                        Case ColumnType.Other
                            Item.ImageIndex = 8
                        Case ColumnType.Percent
                            Item.ImageIndex = 12
                        Case ColumnType.Text
                            Item.ImageIndex = 13
                    End Select
                    ' Subitems are positional, so they are added in the order of the detail
                    ' columns; a column missing from the view shifts the later values left instead
                    ' of leaving a gap.
                    If .lvwSession.Columns.Contains(fMainForm.clhIndex) Then Item.SubItems.Add((Column.Index + 1).ToString)
                    If .lvwSession.Columns.Contains(fMainForm.clhType) Then Item.SubItems.Add(Variable.ColumnTypeName)
                    If .lvwSession.Columns.Contains(fMainForm.clhSize) Then Item.SubItems.Add(Size.ToString)
                    If .lvwSession.Columns.Contains(fMainForm.clhCreated) Then Item.SubItems.Add("")
                    If .lvwSession.Columns.Contains(fMainForm.clhModified) Then Item.SubItems.Add("")
                    If .lvwSession.Columns.Contains(fMainForm.clhTitle) Then Item.SubItems.Add("")
                    If .lvwSession.Columns.Contains(fMainForm.clhSubject) Then Item.SubItems.Add("")
                    If .lvwSession.Columns.Contains(fMainForm.clhAuthor) Then Item.SubItems.Add("")
                    If .lvwSession.Columns.Contains(fMainForm.clhCategory) Then Item.SubItems.Add("")
                    If .lvwSession.Columns.Contains(fMainForm.clhKeyword) Then Item.SubItems.Add("")
                    If .lvwSession.Columns.Contains(fMainForm.clhComment) Then Item.SubItems.Add("")
                Next
            ElseIf TypeOf Node.Tag Is frmBook Then
                Dim Item As ListViewItem
                Dim Sheet As SheetView
                ' One item per sheet of the book, tagged with a new Sheet wrapper; sheet items
                ' have no file, so dates come from the sheet's Summary.
                Dim Book As FpSpread = CType(Node.Tag, frmBook).vspBook
                For Each Sheet In Book.Sheets
                    Dim Summary As Summary = CType(Sheet.Tag, Summary)
                    Numbering += 1
                    Item = .lvwSession.Items.Add(Sheet.SheetName)
                    Item.Tag = New Sheet(Sheet, CType(Node.Tag, frmBook))
                    Item.ImageIndex = 14
                    If .lvwSession.Columns.Contains(fMainForm.clhIndex) Then Item.SubItems.Add((Numbering).ToString)
                    If .lvwSession.Columns.Contains(fMainForm.clhType) Then Item.SubItems.Add("DataSheet")
                    ' Size reads rows x columns of data, e.g. 12 x 3; a sheet without data shows 0
                    ' x 0.
                    If .lvwSession.Columns.Contains(fMainForm.clhSize) Then Item.SubItems.Add((Sheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1).ToString & " x " & (Sheet.GetLastNonEmptyColumn(NonEmptyItemFlag.Data) + 1).ToString)
                    If .lvwSession.Columns.Contains(fMainForm.clhCreated) Then Item.SubItems.Add(GetFileData(Summary.Created))
                    If .lvwSession.Columns.Contains(fMainForm.clhModified) Then Item.SubItems.Add(GetFileData(Summary.Modified))
                    If .lvwSession.Columns.Contains(fMainForm.clhTitle) Then Item.SubItems.Add(Summary.Title)
                    If .lvwSession.Columns.Contains(fMainForm.clhSubject) Then Item.SubItems.Add(Summary.Subject)
                    If .lvwSession.Columns.Contains(fMainForm.clhAuthor) Then Item.SubItems.Add(Summary.Author)
                    If .lvwSession.Columns.Contains(fMainForm.clhCategory) Then Item.SubItems.Add(Summary.Category)
                    If .lvwSession.Columns.Contains(fMainForm.clhKeyword) Then Item.SubItems.Add(Summary.Keyword)
                    If .lvwSession.Columns.Contains(fMainForm.clhComment) Then Item.SubItems.Add(Summary.Comment)
                Next
            ElseIf Node Is .treData Then
                ' on remplit la liste avec les noeuds
                ' if the current node is data
                Dim Node1 As UltraTreeNode
                For Each Node1 In Node.Nodes
                    Dim Item As ListViewItem
                    Dim Book As frmBook
                    Dim Summary As Summary
                    Dim FileInfo As FileInfo = Nothing
                    Numbering += 1
                    ' Each child of the data root is a book; its size and dates come from the
                    ' saved file when it exists, so an unsaved book shows them empty.
                    Book = CType(Node1.Tag, frmBook)
                    Summary = Book.Summary
                    If File.Exists(Book.FileName) Then
                        FileInfo = New FileInfo(Book.FileName)
                    End If

                    Item = .lvwSession.Items.Add(Node1.Text)
                    Item.Tag = Book
                    Item.ImageIndex = 0
                    If .lvwSession.Columns.Contains(fMainForm.clhIndex) Then Item.SubItems.Add((Numbering).ToString)
                    If .lvwSession.Columns.Contains(fMainForm.clhType) Then Item.SubItems.Add("DataBook")
                    If .lvwSession.Columns.Contains(fMainForm.clhSize) Then Item.SubItems.Add(GetFileData(FileInfo, FileData.Size))
                    If .lvwSession.Columns.Contains(fMainForm.clhCreated) Then Item.SubItems.Add(GetFileData(FileInfo, FileData.Created))
                    If .lvwSession.Columns.Contains(fMainForm.clhModified) Then Item.SubItems.Add(GetFileData(FileInfo, FileData.Modified))
                    If .lvwSession.Columns.Contains(fMainForm.clhTitle) Then Item.SubItems.Add(Summary.Title)
                    If .lvwSession.Columns.Contains(fMainForm.clhSubject) Then Item.SubItems.Add(Summary.Subject)
                    If .lvwSession.Columns.Contains(fMainForm.clhAuthor) Then Item.SubItems.Add(Summary.Author)
                    If .lvwSession.Columns.Contains(fMainForm.clhCategory) Then Item.SubItems.Add(Summary.Category)
                    If .lvwSession.Columns.Contains(fMainForm.clhKeyword) Then Item.SubItems.Add(Summary.Keyword)
                    If .lvwSession.Columns.Contains(fMainForm.clhComment) Then Item.SubItems.Add(Summary.Comment)
                Next
                ' if the current node is graph
            ElseIf Node Is .treGraph Then
                Dim oForm As Form
                For Each oForm In fMainForm.MdiChildren
                    Dim Item As ListViewItem
                    Dim Document As Document
                    Dim Summary As Summary
                    Dim FileInfo As FileInfo = Nothing
                    ' Numbering grows for every MDI child, charts or not, so the Index column
                    ' gives the form's place among all child windows.
                    Numbering += 1
                    If TypeOf oForm Is frmChart OrElse TypeOf oForm Is frmChart3D Then
                        Document = CType(oForm, Document)

                        Item = .lvwSession.Items.Add(oForm.Text)
                        Item.Tag = Document
                        Summary = Document.Summary
                        If File.Exists(Document.FileName) Then
                            FileInfo = New FileInfo(Document.FileName)
                        End If
                        ' 2-D and 3-D charts get icons 1 and 2.
                        Select Case Document.Type
                            Case Document.DocumentType.Chart
                                Item.ImageIndex = 1
                            Case Document.DocumentType.Chart3D
                                Item.ImageIndex = 2
                        End Select
                        If .lvwSession.Columns.Contains(fMainForm.clhIndex) Then Item.SubItems.Add((Numbering).ToString)
                        If .lvwSession.Columns.Contains(fMainForm.clhType) Then Item.SubItems.Add(Document.Type.ToString)
                        If .lvwSession.Columns.Contains(fMainForm.clhSize) Then Item.SubItems.Add(GetFileData(FileInfo, FileData.Size))
                        If .lvwSession.Columns.Contains(fMainForm.clhCreated) Then Item.SubItems.Add(GetFileData(FileInfo, FileData.Created))
                        If .lvwSession.Columns.Contains(fMainForm.clhModified) Then Item.SubItems.Add(GetFileData(FileInfo, FileData.Modified))
                        If .lvwSession.Columns.Contains(fMainForm.clhTitle) Then Item.SubItems.Add(Summary.Title)
                        If .lvwSession.Columns.Contains(fMainForm.clhSubject) Then Item.SubItems.Add(Summary.Subject)
                        If .lvwSession.Columns.Contains(fMainForm.clhAuthor) Then Item.SubItems.Add(Summary.Author)
                        If .lvwSession.Columns.Contains(fMainForm.clhCategory) Then Item.SubItems.Add(Summary.Category)
                        If .lvwSession.Columns.Contains(fMainForm.clhKeyword) Then Item.SubItems.Add(Summary.Keyword)
                        If .lvwSession.Columns.Contains(fMainForm.clhComment) Then Item.SubItems.Add(Summary.Comment)
                    End If
                Next
                ' if the current node is report
            ElseIf Node Is .treReport Then
                Dim oForm As Form
                For Each oForm In fMainForm.MdiChildren
                    Dim Item As ListViewItem
                    Dim Document As Document
                    Dim Summary As Summary
                    Dim FileInfo As FileInfo = Nothing
                    ' As in the graph branch, Numbering counts every MDI child, not only reports.
                    Numbering += 1
                    If TypeOf oForm Is frmReport Then
                        Document = CType(oForm, Document)

                        Item = .lvwSession.Items.Add(oForm.Text)
                        Item.Tag = Document
                        Summary = Document.Summary
                        If File.Exists(Document.FileName) Then
                            FileInfo = New FileInfo(Document.FileName)
                        End If
                        Item.ImageIndex = 17
                        If .lvwSession.Columns.Contains(fMainForm.clhIndex) Then Item.SubItems.Add((Numbering).ToString)
                        If .lvwSession.Columns.Contains(fMainForm.clhType) Then Item.SubItems.Add(Document.Type.ToString)
                        If .lvwSession.Columns.Contains(fMainForm.clhSize) Then Item.SubItems.Add(GetFileData(FileInfo, FileData.Size))
                        If .lvwSession.Columns.Contains(fMainForm.clhCreated) Then Item.SubItems.Add(GetFileData(FileInfo, FileData.Created))
                        If .lvwSession.Columns.Contains(fMainForm.clhModified) Then Item.SubItems.Add(GetFileData(FileInfo, FileData.Modified))
                        If .lvwSession.Columns.Contains(fMainForm.clhTitle) Then Item.SubItems.Add(Summary.Title)
                        If .lvwSession.Columns.Contains(fMainForm.clhSubject) Then Item.SubItems.Add(Summary.Subject)
                        If .lvwSession.Columns.Contains(fMainForm.clhAuthor) Then Item.SubItems.Add(Summary.Author)
                        If .lvwSession.Columns.Contains(fMainForm.clhCategory) Then Item.SubItems.Add(Summary.Category)
                        If .lvwSession.Columns.Contains(fMainForm.clhKeyword) Then Item.SubItems.Add(Summary.Keyword)
                        If .lvwSession.Columns.Contains(fMainForm.clhComment) Then Item.SubItems.Add(Summary.Comment)
                    End If
                Next
            Else
                Dim Node1 As UltraTreeNode
                For Each Node1 In Node.Nodes
                    Dim Item As ListViewItem
                    ' Other nodes list only their children's text and tags, with no icon or detail
                    ' columns.
                    Item = .lvwSession.Items.Add(Node1.Text)
                    Item.Tag = Node1.Tag
                Next
            End If

            ' Flickering Windows 2000
            .lvwSession.ListViewItemSorter = oldsort

            .lvwSession.ResumeLayout()
        End With

    End Function

    ''' <summary>
    ''' Exit For right after Remove is needed, because a For Each can't go on over a collection that
    ''' has just been changed.
    ''' </summary>
    Public Function RemoveListViewItem(ByVal frm As Form) As Boolean
        Dim Item As ListViewItem
        For Each Item In fMainForm.lvwSession.Items
            If Item.Tag Is frm Then
                fMainForm.lvwSession.Items.Remove(Item)
                Exit For
            End If
        Next

    End Function

#End Region

#Region " ToolBars "

    ''' <summary>
    ''' Gives the first entry whose displayed number the zoom reaches; Val reads leading digits, so
    ''' 150% counts as 150. Zoom 120 against 200%, 150%, 100% gives 2; no match gives 0.
    ''' </summary>
    Public Function GetZoomIndex(ByVal Zoom As Double, ByVal ComboBoxTool As ComboBoxTool) As Integer
        Dim Index As Integer
        With ComboBoxTool
            For Index = 0 To .ValueList.ValueListItems.Count - 1
                If Zoom >= Val(.ValueList.ValueListItems.Item(Index).DisplayText) Then
                    Return (Index)
                End If
            Next
        End With
    End Function

#End Region


    ''' <summary>
    ''' Starts an XTimer on the list, then restores the selection as it was before.
    ''' </summary>
    Public Function ActivateTimer(ByVal lst As ListBox) As Boolean
        Dim old As Integer = lst.SelectedIndex

        Dim Timer As New XTimer
        Timer.Control = lst
        Timer.Start()
        lst.SelectedIndex = old
    End Function

    ''' <summary>
    ''' Without a LostFocus control, the timer gets the accept button of the form holding the
    ''' control, found by walking up the Parent chain until a Form is reached.
    ''' </summary>
    Public Function ActivateTimer(ByVal Control As Control, Optional ByVal LostFocus As Control = Nothing) As Boolean
        Dim Timer As New XTimer
        Timer.Control = Control
        Timer.LostFocus = LostFocus

        If LostFocus Is Nothing Then
            Dim ctrl As Control = Control
            Do Until TypeOf ctrl Is Form
                ctrl = ctrl.Parent
            Loop

            Timer.LostFocus = CType(ctrl, Form).AcceptButton
        End If

        Timer.Start()
    End Function

    ''' <summary>
    ''' Sorts the caller's array in place (ByRef) and keeps one of each run of equal strings: c, a,
    ''' c, b gives a, b, c, and sArray itself is left sorted. An empty array fails at sArray(0).
    ''' </summary>
    Public Function SortUniqueStringVector(ByRef sArray() As String) As String()

        Dim i As Integer
        Dim UniqueArray() As String

        ReDim UniqueArray(sArray.Length)
        Array.Sort(sArray)
        UniqueArray(0) = sArray(0)

        i = 0
        For Index As Integer = 1 To sArray.Length - 1
            If sArray(Index - 1) <> sArray(Index) Then
                i = i + 1
                UniqueArray(i) = sArray(Index)
            End If
        Next

        ReDim Preserve UniqueArray(i)
        SortUniqueStringVector = UniqueArray

    End Function

#Region " Find XData Value "

    ''' <summary>
    ''' Finds the combo entry whose XData.Data equals the enum value as an Integer; with no match
    ''' the result is 0, the first entry.
    ''' </summary>
    Public Function GetXDataIndex(ByVal Value As CellHorizontalAlignment, ByVal cbo As ComboBox) As Integer
        Dim Index As Integer
        With cbo.Items
            For Index = 0 To .Count - 1
                If CInt(CType(.Item(Index), XData).Data) = Value Then Return Index
            Next
        End With
    End Function

    Public Function GetXDataIndex(ByVal Value As CellVerticalAlignment, ByVal cbo As ComboBox) As Integer
        Dim Index As Integer
        With cbo.Items
            For Index = 0 To .Count - 1
                If CInt(CType(.Item(Index), XData).Data) = Value Then Return Index
            Next
        End With
    End Function

    Public Function GetXDataIndex(ByVal Value As ScrollBarPolicy, ByVal cbo As ComboBox) As Integer
        Dim Index As Integer
        With cbo.Items
            For Index = 0 To .Count - 1
                If CInt(CType(.Item(Index), XData).Data) = Value Then Return Index
            Next
        End With
    End Function

#End Region

    ''' <summary>
    ''' Climbs parents until a category entry; reaching the top, where Parent is Nothing, throws and
    ''' gives Nothing.
    ''' </summary>
    Public Function GetCategoryGridEntry(ByVal GridItem As GridItem) As GridItem
        Try
            Do Until GridItem.GridItemType = GridItemType.Category
                GridItem = GridItem.Parent
            Loop
            Return GridItem
        Catch exp As Exception
            Return Nothing
        End Try
    End Function


    ''' <summary>
    ''' Saves the options to the registry under VSTSectionKey, one subkey per group. Each group has
    ''' its own Try, so a failing group is reported and the others are still written.
    ''' </summary>
    Sub SetOptions()

        Try
            ' With Help 2.x active, RegHelp2 is stored as False.
            If CurrentHelpEngine = HelpEngine.Help2x Then
                Using OptKey As Microsoft.Win32.RegistryKey = VSTRootKey.CreateSubKey(VSTSectionKey & "\Private")
                With OptKey
                    .SetValue("RegHelp2", False)
                End With
                End Using
            End If
        Catch exp As Exception
            SetMessage("Error on - SetOptions \Private -")
            SetMessage(exp)
        End Try

        Try
            Dim Index As Integer = 1
            Dim tool As ListToolItem

            ' The old MRU subkey is deleted first, so entries from a longer earlier list don't
            ' remain; values are then named 1, 2, ... in menu order, each holding the tool's key.
            VSTRootKey.DeleteSubKey(VSTSectionKey & "\FileMRUList", False)
            Using OptKey As Microsoft.Win32.RegistryKey = VSTRootKey.CreateSubKey(VSTSectionKey & "\FileMRUList")
            With OptKey

                For Each tool In CType(fMainForm.tlbManager.Tools("mnuFileMRUList"), ListTool).ListToolItems
                    .SetValue(Index.ToString, tool.Key)
                    Index = Index + 1
                Next

            End With
            End Using
        Catch exp As Exception
            SetMessage("Error on - SetOptions \MRU -")
            SetMessage(exp)
        End Try

        'VST
        Try
            Using OptKey As Microsoft.Win32.RegistryKey = VSTRootKey.CreateSubKey(VSTSectionKey & "\Advanced")
            With OptKey
                .SetValue("VSTStart", CInt(optVSTStart))
                .SetValue("FullExMsg", optFullExMsg)
                .SetValue("SpeechUnformattedData", optSpeechUnformattedData)
                .SetValue("XPLook", optXPLook)
                .SetValue("CheckOnClickVariable", optCheckOnClickVariable)
                .SetValue("CheckOnClickStatistic", optCheckOnClickStatistic)
                .SetValue("PinFormattedData", optPinFormattedData)
                .SetValue("ToolbarViewStyle", CInt(optToolbarViewStyle))
                .SetValue("SetDefaultTabStop", optSetDefaultTabStop)
                .SetValue("ActivateChangedDocument", optActivateChangedDocument)
                .SetValue("MDIList", optMDIList)
                .SetValue("Append2Log", optAppend2Log)
                .SetValue("ResetPointChart", optResetPointChart)
                .SetValue("VoiceVolume", optVoiceVolume)
            End With
            End Using
        Catch exp As Exception
            SetMessage("Error on - SetOptions \Advanced -")
            SetMessage(exp)
        End Try

        'Formula
        Try
            Using OptKey As Microsoft.Win32.RegistryKey = VSTRootKey.CreateSubKey(VSTSectionKey & "\Formula")
            With OptKey
                .SetValue("FormulaOnCell", optFormulaOnCell)
            End With
            End Using
        Catch exp As Exception
            SetMessage("Error on - SetOptions \Formula -")
            SetMessage(exp)
        End Try

        'Session
        Try
            Using OptKey As Microsoft.Win32.RegistryKey = VSTRootKey.CreateSubKey(VSTSectionKey & "\Session")
            With OptKey
                .SetValue("RightPaneDetailList", optRightPaneDetailList)
                .SetValue("RightPaneVisible", optRightPaneVisible)
                .SetValue("RightPaneDetailView", CInt(optRightPaneDetailView))
                .SetValue("SessionTitle", optSessionTitle)
                .SetValue("SessionSubject", optSessionSubject)
                .SetValue("SessionKeywords", optSessionKeywords)
                .SetValue("SessionComments", optSessionComments)
            End With
            End Using
        Catch exp As Exception
            SetMessage("Error on - SetOptions \Fixed -")
            SetMessage(exp)
        End Try

        Try
            Using OptKey As Microsoft.Win32.RegistryKey = VSTRootKey.CreateSubKey(VSTSectionKey & "\Fixed")
            With OptKey
                ' Export and import settings come from SaveOptions and OpenOptions; the row
                ' delimiter is written only when set.
                .SetValue("HeaderExport", CInt(SaveOptions.Header))
                .SetValue("SelectionExport", SaveOptions.Selection)
                .SetValue("JPEGQualityExport", SaveOptions.JPEGQuality)
                .SetValue("ProgressiveExport", SaveOptions.Progressive)
                .SetValue("OptimizerExport", SaveOptions.Optimizer)
                .SetValue("GrayScaleExport", SaveOptions.GrayScale)
                .SetValue("InterlacedExport", SaveOptions.Interlaced)
                .SetValue("UnformattedExport", SaveOptions.Unformatted)

                .SetValue("HeaderImport", CInt(OpenOptions.Header))
                .SetValue("ColumnDelimiterImport", OpenOptions.ColumnDelimiter)
                If Not IsNothing(OpenOptions.RowDelimiter) Then .SetValue("RowDelimiterImport", OpenOptions.RowDelimiter)
            End With
            End Using
        Catch exp As Exception
            SetMessage("Error on - SetOptions \Fixed -")
            SetMessage(exp)
        End Try

        'Output
        Try
            Using OptKey As Microsoft.Win32.RegistryKey = VSTRootKey.CreateSubKey(VSTSectionKey & "\Output")
            With OptKey
                .SetValue("LogImportExport", optLogImportExport)
                .SetValue("OutputRTF", optReportRTF)
                .SetValue("LogProcError", optLogProcError)
                .SetValue("LogVSTHeader", optLogVSTHeader)
                .SetValue("LogFormula", optLogFormula)
            End With
            End Using
        Catch exp As Exception
            SetMessage("Error on - SetOptions \Output -")
            SetMessage(exp)
        End Try

        Try
            Using OptKey As Microsoft.Win32.RegistryKey = VSTRootKey.CreateSubKey(VSTSectionKey & "\General")
            With OptKey
                ' Window state is stored twice, as MainWindowState and WindowState, and the
                ' position and size are those the form has at this moment.
                .SetValue("MainWindowState", CType(fMainForm.WindowState, Int32))
                .SetValue("MainX", fMainForm.Location.X)
                .SetValue("MainY", fMainForm.Location.Y)
                .SetValue("MainWidth", fMainForm.Width)
                .SetValue("MainHeight", fMainForm.Height)
                .SetValue("WindowState", fMainForm.WindowState)
                .SetValue("FormattedData", optFormattedData)
                .SetValue("InfoBulle", optInfoBulle)
                .SetValue("TmpPath", optTmpPath)
                .SetValue("DocPath", optDocPath)
                .SetValue("StartPath", optStartPath)
                .SetValue("MaxMRUItems", optMaxMRUItems)
                .SetValue("MaxWindowsMenuItems", optMaxWindowsMenuItems)
                .SetValue("UserCulture", Globalization.CultureInfo.CurrentCulture.Name)
                .SetValue("UserLanguage", Globalization.CultureInfo.CurrentUICulture.Name)
            End With
            End Using
        Catch exp As Exception
            SetMessage("Error on - SetOptions \General -")
            SetMessage(exp)
        End Try

        Try
            Using OptKey As Microsoft.Win32.RegistryKey = VSTRootKey.CreateSubKey(VSTSectionKey & "\Edit")
            With OptKey
                .SetValue("AutoAddColumn", optAutoAddColumn)
                .SetValue("ChartTipName", optChartTipName)
                .SetValue("ChartTipValue", optChartTipValue)
                .SetValue("ChartMousePointerCross", optChartMousePointerCross)
                .SetValue("BadModalities", optBadModalities)
                .SetValue("AutoComplete", optAutoComplete)
                .SetValue("OptionBase", optOptionBase)
                .SetValue("AutoCompleteStyle", optAutoCompleteStyle)
            End With
            End Using
        Catch exp As Exception
            SetMessage("Error on - SetOptions \Edit -")
            SetMessage(exp)
        End Try

        Try
            Using OptKey As Microsoft.Win32.RegistryKey = VSTRootKey.CreateSubKey(VSTSectionKey & "\Notification")
            With OptKey
                .SetValue("NewLineNotification", optNotificationNewLine)
                .SetValue("NewPageNotification", optNotificationNewPage)
                .SetValue("ProtectedNotification", optNotificationProtected)
                .SetValue("SpeechNewLineNotification", optNotificationSpeechNewLine)
                .SetValue("AutoAddLevelNotification", optNotificationAutoAddLevel)
                .SetValue("NewMessageNotification", optNotificationNewMessage)
                .SetValue("NewReportNotification", optNotificationNewReport)
                .SetValue("BeepModality", optNotificationBadLevel)
                .SetValue("NewLineNotificationWave", gsNotificationNewLine)
                .SetValue("NewPageNotificationWave", gsNotificationNewPage)
                .SetValue("ProtectedNotificationWave", gsNotificationProtected)
                .SetValue("SpeechNewLineNotificationWave", gsNotificationSpeechNewLine)
                .SetValue("AutoAddLevelNotificationWave", gsNotificationAutoAddLevel)
                .SetValue("NewMessageNotificationWave", gsNotificationNewMessage)
                .SetValue("NewReportNotificationWave", gsNotificationNewReport)
                .SetValue("BadLevelNotificationWave", gsNotificationBadLevel)
            End With
            End Using
        Catch exp As Exception
            SetMessage("Error on - SetOptions \Wave -")
            SetMessage(exp)
        End Try
    End Sub

    ''' <summary>
    ''' Deselects every item one by one, which also works on multi-selection lists.
    ''' </summary>
    Public Function ClearSelection(ByVal lst As ListBox) As Boolean
        With lst
            Dim ItemIndex As Integer
            For ItemIndex = 0 To .Items.Count - 1
                .SetSelected(ItemIndex, False)
            Next
        End With
    End Function

    Public Function Windows9XCheckedListBox(ByVal frm As Form) As Boolean
        Return True
    End Function

#Region " Class ListSelect "

    ''' <summary>
    ''' Pairs a list box with its arrow button and keeps the button's image in step: Offset when
    ''' inserting, Offset + 1 otherwise.
    ''' </summary>
    Public Class ListSelect
        Private m_Button As Misc.UltraButton
        Private m_ImageIndex As Integer
        Private m_Offset As Integer
        Private m_OneItem As Boolean
        Private m_ListBox As ListBox

        Public Sub Change(ByVal Insert As Boolean)
            ' With an Offset of 4, Change(True) shows image 4 and Change(False) image 5.
            m_ImageIndex = CInt(IIf(Insert, m_Offset, m_Offset + 1))
            m_Button.Appearance.Image = m_ImageIndex
        End Sub

        Public ReadOnly Property Offset() As Integer
            Get
                Return m_Offset
            End Get
        End Property

        Public ReadOnly Property OneItem() As Boolean
            Get
                Return m_OneItem
            End Get
        End Property

        Public ReadOnly Property ListBox() As ListBox
            Get
                Return m_ListBox
            End Get
        End Property

        Public ReadOnly Property Button() As Misc.UltraButton
            Get
                Return m_Button
            End Get
        End Property

        Public Property ImageIndex() As Integer
            Get
                Return m_ImageIndex
            End Get
            Set(ByVal Value As Integer)
                m_ImageIndex = Value
            End Set
        End Property

        ''' <summary>
        ''' ImageIndex and Offset both start at Index, so the button first shows the insert image.
        ''' </summary>
        Public Sub New(ByVal Button As Misc.UltraButton, ByVal ListBox As ListBox, ByVal Index As Integer, Optional ByVal OneItem As Boolean = False)
            m_ImageIndex = Index
            m_Offset = Index
            m_Button = Button
            m_ListBox = ListBox
            m_OneItem = OneItem
        End Sub

    End Class

#End Region

End Module
