' Stands in for AxRichTextLib.AxRichTextBox, the Windows Forms wrapper of the Rich Textbox ActiveX
' control (RICHTX32.OCX). Built on System.Windows.Forms.RichTextBox: SelTabCount/SelTabs set the
' tab stops of the selection (values in pixels, the unit of RichTextBox.SelectionTabs) and SaveFile
' writes the text as RTF. Where the RichTextBox leaves the stops out of its RTF (Mono's writer
' does), SaveFile writes them into the paragraph settings as \txN (twips).
Namespace AxRichTextLib

    Public Class AxRichTextBox
        Inherits System.Windows.Forms.RichTextBox
        Implements System.ComponentModel.ISupportInitialize

        Private m_Tabs As Integer() = New Integer() {}
        Private m_OcxState As System.Windows.Forms.AxHost.State

        ''' <summary>Design-time state of the ActiveX control; kept, not used (designers assign Nothing when no .resx holds it).</summary>
        <System.ComponentModel.Browsable(False)> _
        Public Property OcxState() As System.Windows.Forms.AxHost.State
            Get
                Return m_OcxState
            End Get
            Set(ByVal Value As System.Windows.Forms.AxHost.State)
                m_OcxState = Value
            End Set
        End Property

        ''' <summary>Number of tab stops of the selection; growing keeps the stops already set.</summary>
        <System.ComponentModel.Browsable(False)> _
        Public Property SelTabCount() As Integer
            Get
                Return m_Tabs.Length
            End Get
            Set(ByVal Value As Integer)
                If Value < 0 Then Throw New ArgumentOutOfRangeException("SelTabCount")
                ReDim Preserve m_Tabs(Value - 1)
                ApplyTabs()
            End Set
        End Property

        ''' <summary>Position of tab stop Index (0-based) of the selection.</summary>
        Public Property SelTabs(ByVal Index As Integer) As Integer
            Get
                Return m_Tabs(Index)
            End Get
            Set(ByVal Value As Integer)
                m_Tabs(Index) = Value
                ApplyTabs()
            End Set
        End Property

        ' The RichTextBox wants ascending stops; unset ones (0) are left out.
        Private Function Stops() As Integer()
            Return m_Tabs.Where(Function(t) t > 0).Distinct().OrderBy(Function(t) t).ToArray()
        End Function

        Private Sub ApplyTabs()
            Try
                Me.SelectionTabs = Stops()
            Catch ex As Exception
            End Try
        End Sub

        ''' <summary>Writes the contents as an RTF file.</summary>
        Public Overloads Sub SaveFile(ByVal pathName As String)
            Dim rtf As String = Me.Rtf
            Dim stops As Integer() = Me.Stops()
            Dim at As Integer = rtf.IndexOf("\pard", StringComparison.Ordinal)
            If stops.Length = 0 OrElse at < 0 OrElse rtf.IndexOf("\tx", StringComparison.Ordinal) >= 0 Then
                MyBase.SaveFile(pathName, RichTextBoxStreamType.RichText)
                Return
            End If
            Dim twipsPerPixel As Double = 15
            Using g As Graphics = Me.CreateGraphics()
                If g.DpiX > 0 Then twipsPerPixel = 1440 / g.DpiX
            End Using
            Dim tx As String = String.Concat(stops.Select(Function(t) "\tx" & CInt(t * twipsPerPixel)))
            ' The RTF text is 7-bit (other characters are escaped), so no byte-order mark is written.
            System.IO.File.WriteAllText(pathName, rtf.Insert(at + 5, tx), New System.Text.UTF8Encoding(False))
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
