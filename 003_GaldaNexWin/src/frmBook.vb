' Hosts a FarPoint spreadsheet workbook as a Document of the DataBook type. The constructor adds
' the requested number of empty sheets to the spread control. When the system's neutral culture is
' French, it also replaces the toolbar layout with one loaded from a binary resource. Dispose
' releases the designer component container before handing off to the base disposal. The remaining
' fields hold dialogs, editing and cell-navigation state, help topic file names, and page and
' printer settings.
Option Strict Off
Option Explicit On
Imports GaldaNex.FourDScatter
Imports GaldaNex.C3D
Imports GaldaNex.ColorTranslation
Imports SpeechLib
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports System.Security.Permissions
Imports Microsoft.Win32
Imports system.Drawing.Printing
Imports Infragistics.Win.UltraWinToolbars

#Region " Data Book Class "
Partial Public Class frmBook
    Inherits Document

#Region " Windows Form Designer generated code "
    Public IsLoading As Boolean = True

    ''' <summary>
    ''' SheetCount defaults to 3, and the loop adds exactly that many sheets on top of whatever the
    ''' designer created; zero or a negative count adds none.
    ''' </summary>
    Public Sub New(Optional ByVal SheetCount As Integer = 3)
        ' The base is told the document type first, and the sheet loop must come after
        ' InitializeComponent because vspBook is only created there.
        MyBase.New(Document.DocumentType.DataBook)
        InitializeComponent()
        Dim i As Integer
        For i = 0 To SheetCount - 1 Step 1
            vspBook.Sheets.Add(New FarPoint.Win.Spread.SheetView)
        Next i
        Dim m As IO.MemoryStream
        If VST.MySystem.NeutralCulture = "fr" Then
            Dim b() As Byte
            ' French Toolbar
            m = New IO.MemoryStream
            ' The resource is read as a byte array and copied into a memory stream, because
            ' LoadFromBinary takes a stream.
            b = CType(VST.mainres.GetObject("toolbar.fr.book.dat"), Byte())
            m.Write(b, 0, b.Length)
            ' Write leaves the stream position at the end, so without this rewind LoadFromBinary
            ' would start reading past the data.
            m.Seek(0, IO.SeekOrigin.Begin)
            Me.tlbChildManager.LoadFromBinary(m)
        End If
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit dispose, not during finalization, and the
        ' base is always called afterwards.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents _frmRTFDocument_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmRTFDocument_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmRTFDocument_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmRTFDocument_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents tlbChildManager As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents tmrBook As System.Windows.Forms.Timer
    Friend WithEvents _Form5_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Form5_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Form5_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents vspBook As FarPoint.Win.Spread.FpSpread
#End Region
    Private WithEvents SaveFileDlg As New System.Windows.Forms.SaveFileDialog
    Private WithEvents PageSetupDlg As New System.Windows.Forms.PageSetupDialog
    Private WithEvents FontDlg As New System.Windows.Forms.FontDialog
    Private WithEvents ColorDlg As New System.Windows.Forms.ColorDialog
    Private WithEvents OpenFileDlg As New System.Windows.Forms.OpenFileDialog

#Region " Global Declarations "

    Private VoiceCount As Integer '--- Used to keep track of the Speach Object Thread count
    Dim m_EditError As Boolean
    Dim m_Exit As Boolean
    Dim m_Advance As Boolean
    Dim m_Closing As Boolean
    Dim m_toColumnIndex As Integer
    Dim m_SheetTabDoubleClick As Boolean
    Dim m_ColumnIndex, m_NewColumnIndex As Integer  'Added for the cellenter event
    Dim m_RowIndex, m_NewRowIndex As Integer
    Dim m_EditChange As Boolean
    Dim m_ExitCheckLevel As Boolean
    Dim m_FormulaText As String
    ''' <summary>
    ''' Help page file names for the book, file open, file save and print preview contexts.
    ''' </summary>
    Dim m_HelpTopic As String = "databook.html"
    Dim m_HelpTopicFileOpen As String = "FileOpen.html"
    Dim m_HelpTopicFileSave As String = "FileSave.html"
    Dim m_HelpTopicPrintPreview As String = "PrintPreview.html"
    ''' <summary>
    ''' Each form instance gets its own page and printer settings, starting from the defaults of a
    ''' new object.
    ''' </summary>
    Dim m_PageSettings As New PageSettings
    Dim m_PrinterSettings As New System.Drawing.Printing.PrinterSettings

    ' declare voice object


#End Region

#Region " Public Variables "
    ''' <summary>
    ''' Starts False for a newly built book.
    ''' </summary>
    Public ChangeMade As Boolean = False
    Public msDSN As String
    Public msTable As String
#End Region

End Class
#End Region
