' Stands in for AxSHDocVw.AxWebBrowser, the Windows Forms wrapper of the Internet Explorer
' WebBrowser ActiveX control (SHDOCVW.DLL), and its event argument classes.
' A plain control, not a browser engine: it keeps the address history (Back/Forward), raises
' StatusTextChange, NavigateComplete2 and TitleChange for each navigation, and shows the address
' and, for a local file, its text (an HTML page's <title> becomes the title and its tags are
' stripped). Remote pages (http, ms-help) are not fetched: their title is the address.
' GoHome and GoSearch go to "about:blank".
Imports System.IO
Imports System.Text.RegularExpressions

Namespace AxSHDocVw

    Public Class DWebBrowserEvents2_NavigateComplete2Event
        Public pDisp As Object
        Public uRL As Object

        Public Sub New(ByVal pDisp As Object, ByVal uRL As Object)
            Me.pDisp = pDisp
            Me.uRL = uRL
        End Sub
    End Class

    Public Class DWebBrowserEvents2_StatusTextChangeEvent
        Public text As String

        Public Sub New(ByVal text As String)
            Me.text = text
        End Sub
    End Class

    Public Class DWebBrowserEvents2_TitleChangeEvent
        Public text As String

        Public Sub New(ByVal text As String)
            Me.text = text
        End Sub
    End Class

    Public Delegate Sub DWebBrowserEvents2_NavigateComplete2EventHandler(ByVal sender As Object, ByVal e As DWebBrowserEvents2_NavigateComplete2Event)
    Public Delegate Sub DWebBrowserEvents2_StatusTextChangeEventHandler(ByVal sender As Object, ByVal e As DWebBrowserEvents2_StatusTextChangeEvent)
    Public Delegate Sub DWebBrowserEvents2_TitleChangeEventHandler(ByVal sender As Object, ByVal e As DWebBrowserEvents2_TitleChangeEvent)

    Public Class AxWebBrowser
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        Public Event NavigateComplete2 As DWebBrowserEvents2_NavigateComplete2EventHandler
        Public Event StatusTextChange As DWebBrowserEvents2_StatusTextChangeEventHandler
        Public Event TitleChange As DWebBrowserEvents2_TitleChangeEventHandler

        Private ReadOnly m_History As New List(Of String)
        Private m_Position As Integer = -1
        Private ReadOnly m_Page As New TextBox With {.Multiline = True, .ReadOnly = True, .ScrollBars = ScrollBars.Both, .Dock = DockStyle.Fill}
        Private ReadOnly m_Address As New Label With {.Dock = DockStyle.Top, .AutoEllipsis = True}

        Public Sub New()
            Me.Controls.Add(m_Page)
            Me.Controls.Add(m_Address)
        End Sub

        <System.ComponentModel.Browsable(False)> Public Property OcxState() As AxHost.State

        Public Sub Navigate(ByVal URL As String, Optional ByRef Flags As Object = Nothing, Optional ByRef TargetFrameName As Object = Nothing, Optional ByRef PostData As Object = Nothing, Optional ByRef Headers As Object = Nothing)
            ' A new address drops the forward part of the history.
            If m_Position < m_History.Count - 1 Then m_History.RemoveRange(m_Position + 1, m_History.Count - m_Position - 1)
            m_History.Add(URL)
            m_Position = m_History.Count - 1
            ' Here every event of the navigation fires before Navigate returns, whereas the real
            ' control loads the page and raises them later.
            ShowPage(URL)
        End Sub

        ''' <summary>A special folder (Environment.SpecialFolder, e.g. History, Favorites).</summary>
        Public Sub Navigate2(ByRef URL As Object)
            ' Only a special-folder value is accepted here: a URL string cannot be cast to
            ' Environment.SpecialFolder and throws, whereas the real control's Navigate2 also
            ' takes an address.
            Dim folder As Environment.SpecialFolder = CType(URL, Environment.SpecialFolder)
            Dim path As String = Environment.GetFolderPath(folder)
            Navigate(If(path = "", "shell:" & folder.ToString(), New Uri(path).AbsoluteUri))
        End Sub

        Public Sub GoBack()
            If m_Position <= 0 Then Return
            m_Position -= 1
            ShowPage(m_History(m_Position))
        End Sub

        Public Sub GoForward()
            If m_Position >= m_History.Count - 1 Then Return
            m_Position += 1
            ShowPage(m_History(m_Position))
        End Sub

        ''' <summary>
        ''' The real control goes to the user's home page instead.
        ''' </summary>
        Public Sub GoHome()
            Navigate("about:blank")
        End Sub

        ''' <summary>
        ''' The real control opens the search page instead.
        ''' </summary>
        Public Sub GoSearch()
            Navigate("about:blank")
        End Sub

        ''' <summary>
        ''' Nothing is loading here, so only the status text is cleared; the real control halts a
        ''' pending download.
        ''' </summary>
        Public Sub [Stop]()
            RaiseEvent StatusTextChange(Me, New DWebBrowserEvents2_StatusTextChangeEvent(""))
        End Sub

        ''' <summary>Reads the current page again. It hides Control.Refresh, the repaint Windows
        ''' Forms calls itself (when a modal dialog disables the window): that was no navigation.</summary>
        Public Shadows Sub Refresh()
            If m_Position >= 0 Then ShowPage(m_History(m_Position))
            MyBase.Refresh()
        End Sub

        Private Sub ShowPage(ByVal URL As String)
            RaiseEvent StatusTextChange(Me, New DWebBrowserEvents2_StatusTextChangeEvent(URL))
            Dim title As String = URL
            Dim text As String = ""
            Try
                Dim file As String = Nothing
                If URL.StartsWith("file:", StringComparison.OrdinalIgnoreCase) Then
                    file = New Uri(URL).LocalPath
                ElseIf Not URL.Contains("://") AndAlso Not URL.Contains(":") OrElse Path.IsPathRooted(URL) Then
                    file = URL
                End If
                If file IsNot Nothing AndAlso IO.File.Exists(file) Then
                    text = IO.File.ReadAllText(file)
                    Dim m As Match = Regex.Match(text, "<title[^>]*>(.*?)</title>", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
                    If m.Success Then title = System.Net.WebUtility.HtmlDecode(m.Groups(1).Value.Trim())
                    If m.Success OrElse Regex.IsMatch(text, "<html", RegexOptions.IgnoreCase) Then
                        text = Regex.Replace(text, "<(script|style|head)[^>]*>.*?</\1>", "", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
                        text = System.Net.WebUtility.HtmlDecode(Regex.Replace(text, "<[^>]+>", ""))
                    End If
                ElseIf file IsNot Nothing AndAlso Directory.Exists(file) Then
                    title = Path.GetFileName(file.TrimEnd(Path.DirectorySeparatorChar))
                    text = String.Join(vbCrLf, Directory.GetFileSystemEntries(file).Select(Function(f) Path.GetFileName(f)).ToArray())
                End If
            Catch ex As Exception
                text = ex.Message
            End Try
            m_Address.Text = URL
            m_Page.Text = text.Replace(vbCrLf, vbLf).Replace(vbLf, vbCrLf)
            RaiseEvent NavigateComplete2(Me, New DWebBrowserEvents2_NavigateComplete2Event(Me, URL))
            RaiseEvent TitleChange(Me, New DWebBrowserEvents2_TitleChangeEvent(title))
            RaiseEvent StatusTextChange(Me, New DWebBrowserEvents2_StatusTextChangeEvent(""))
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
