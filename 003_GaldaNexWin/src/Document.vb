' A Windows Forms window standing for one open document whose kind is fixed at construction: data
' book, chart, 3D chart or report. It keeps the file name, a flag telling whether that name has
' been set, and a Summary created with True. HasFileName and FileName are stored separately, so
' callers must update both.
Imports System.ComponentModel

Public Class Document
    Inherits System.Windows.Forms.Form

    Private m_FileName As String
    Private m_Summary As New Summary(True)
    Private m_HasFileName As Boolean

    ''' <summary>
    ''' Set only by the constructor, so a document never changes kind.
    ''' </summary>
    Private m_Type As DocumentType

    ''' <summary>
    ''' Only forwards to the base form handler, which raises InputLanguageChanged; the Boolean
    ''' result is left at its default, False.
    ''' </summary>
    Public Overloads Function OnInputLanguageChanged(ByVal e As System.Windows.Forms.InputLanguageChangedEventArgs) As Boolean
        MyBase.OnInputLanguageChanged(e)
    End Function

    Public Enum DocumentType
        DataBook
        Chart
        Chart3D
        Report
    End Enum

    Public ReadOnly Property Type() As DocumentType
        Get
            Return m_Type
        End Get
    End Property

    Public Property HasFileName() As Boolean
        Get
            Return m_HasFileName
        End Get
        Set(ByVal newValue As Boolean)
            m_HasFileName = newValue
        End Set
    End Property

    Public Property Summary() As Summary
        Get
            Return m_Summary
        End Get
        Set(ByVal Value As Summary)
            m_Summary = Value
        End Set
    End Property

    Public Property FileName() As String
        Get
            Return m_FileName
        End Get
        Set(ByVal newValue As String)
            m_FileName = newValue
        End Set
    End Property

    Public Sub New(ByVal Type As DocumentType)
        MyBase.New()
        m_Type = Type
    End Sub
End Class
