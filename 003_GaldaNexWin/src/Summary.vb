' Holds a document's summary metadata (seven text fields, two dates and an enter action) and moves
' it between three forms: a VSTSummary element inside a .vst XML file, an escaped XML fragment,
' and a vertical-tab separated string. LoadFile reads the first VSTSummary element into the
' fields, and SaveFile appends a new one built by ToXML under the file's root. ToString and the
' Object constructor form a matched pair that must keep the same field order. The optional-Boolean
' constructor fills defaults for a new document or clears the dates for an existing one.
Option Explicit On 
Option Strict On 

Imports System
Imports System.ComponentModel

Public Class Summary

#Region "Properties"
    ''' <summary>
    ''' Backing fields shared by the properties, the XML routines and the string form; the
    ''' optional-Boolean constructor sets only Author, the dates and EnterAction, so the other
    ''' strings start as Nothing.
    ''' </summary>
    Dim m_Author As String
    Dim m_Category As String
    Dim m_Comment As String
    Dim m_Keyword As String
    Dim m_Source As String
    Dim m_Subject As String
    Dim m_Title As String
    Dim m_Created As Date
    Dim m_Modified As Date
    Dim m_EnterAction As EditEnterAction


    '*****************************************************************************
    'Routine:       LoadFile
    'Description:   Loads the Document Summary stored in an .vst file as XML format into
    '               appropriate document properties
    '*****************************************************************************
    Public Function LoadFile(ByVal FileName As String) As VSTResult
        ' Any failure, such as a missing file, malformed XML or a value that CDate or CInt cannot
        ' convert, lands in the Catch, which passes the exception to SetMessage and returns Abort.
        Try
            ' Files that are not GaldaNex files are not opened and report NoSummary.
            If Not IsGaldaNexFile(FileName) Then Return VSTResult.NoSummary
            Dim m_XMLDoc As New Xml.XmlDocument
            ' With no resolver set, the loader does not fetch external entities or DTDs that the
            ' file references.
            m_XMLDoc.XmlResolver = Nothing
            m_XMLDoc.Load(FileName)
            Dim nodelist As System.Xml.XmlNodeList = m_XMLDoc.GetElementsByTagName("VSTSummary")
            ' Only the first VSTSummary element is read; a file without one returns NoSummary and
            ' leaves the fields untouched.
            If nodelist.Count = 0 Then Return VSTResult.NoSummary
            For Each xn As Xml.XmlNode In nodelist(0).ChildNodes
                ' Child elements are matched by name and unknown names are ignored; any field with
                ' no matching element keeps the value it had before the call, so a freshly
                ' constructed Summary keeps its defaults for missing entries.
                Select Case xn.Name
                    Case "Author" : m_Author = xn.InnerText
                    Case "Category" : m_Category = xn.InnerText
                    Case "Comment" : m_Comment = xn.InnerText
                    Case "Keyword" : m_Keyword = xn.InnerText
                    Case "Source" : m_Source = xn.InnerText
                    Case "Subject" : m_Subject = xn.InnerText
                    Case "Title" : m_Title = xn.InnerText
                    ' Dates are parsed with CDate under the current culture, matching the
                    ' Date.ToString text that ToXML writes; text in another culture's format can
                    ' throw here and send the whole load to the Catch.
                    Case "DateCreated" : m_Created = CDate(xn.InnerText)
                    ' The tag is spelled DateModifed both here and in ToXML; the two spellings
                    ' must stay identical for modified dates to round-trip.
                    Case "DateModifed" : m_Modified = CDate(xn.InnerText)
                    ' EnterAction is stored as the enum's integer value, so renumbering
                    ' EditEnterAction changes the meaning of files already written.
                    Case "EnterAction" : m_EnterAction = CType(CInt(xn.InnerText), EditEnterAction)
                End Select
            Next
            Return VSTResult.OK
        Catch ex As Exception
            SetMessage(ex)
            Return VSTResult.Abort
        End Try
    End Function

    '*****************************************************************************
    'Routine:       SaveFile
    'Description:   Saves the document summary Information properties as XML in 
    '               the VST file.
    '*****************************************************************************
    Public Function SaveFile(ByVal FileName As String) As Boolean
        Try
            Dim m_XMLDoc As New Xml.XmlDocument
            m_XMLDoc.XmlResolver = Nothing
            ' The file must already exist and hold well-formed XML with a root element, because
            ' the summary is added to that document rather than written on its own.
            m_XMLDoc.Load(FileName)
            'Write a node of type element
            Dim xn As Xml.XmlNode = m_XMLDoc.CreateNode(Xml.XmlNodeType.Element, "VSTSummary", "")
            xn.InnerXml = ToXML()
            Dim xe As System.Xml.XmlElement = m_XMLDoc.DocumentElement
            ' The new element becomes the last child of the root, and the document is saved back
            ' over the same file.
            xe.AppendChild(xn)
            m_XMLDoc.Save(FileName)
            Return True
        Catch ex As Exception
            ' After SetMessage the function ends without a Return, so it yields False.
            SetMessage(ex)
        End Try
    End Function

    '*****************************************************************************
    'Routine:       ToXML
    'Description:   Transforms the Summary properties as string in XML
    '*****************************************************************************
    Public Overloads Function ToXML(Optional ByVal Prefix As Boolean = False) As String
        Dim xml As String
        ' Strings go through SecurityElement.Escape so characters such as < and & become entities
        ' and the fragment stays valid for InnerXml. A title of A&B is written as
        ' <Title>A&amp;B</Title>, and a Nothing field gives an empty element.
        xml = "<Author>" & System.Security.SecurityElement.Escape(m_Author) & "</Author>" & _
              "<Category>" & System.Security.SecurityElement.Escape(m_Category) & "</Category>" & _
              "<Comment>" & System.Security.SecurityElement.Escape(m_Comment) & "</Comment>" & _
              "<DateCreated>" & m_Created.ToString & "</DateCreated>" & _
              "<DateModifed>" & m_Modified.ToString & "</DateModifed>" & _
              "<Keyword>" & System.Security.SecurityElement.Escape(m_Keyword) & "</Keyword>" & _
              "<Source>" & System.Security.SecurityElement.Escape(m_Source) & "</Source>" & _
              "<Subject>" & System.Security.SecurityElement.Escape(m_Subject) & "</Subject>" & _
              "<Title>" & System.Security.SecurityElement.Escape(m_Title) & "</Title>" & _
              "<EnterAction>" & CInt(m_EnterAction).ToString & "</EnterAction>"
        ' Prefix wraps the fields in their own VSTSummary element; SaveFile calls without it
        ' because it creates the wrapper node itself.
        If Prefix Then xml = "<VSTSummary>" & xml & "</VSTSummary>"
        Return xml
    End Function

    '*****************************************************************************
    'Routine:       ToString
    '*****************************************************************************
    Public Overrides Function ToString() As String
        ' Fields are joined by Chr(11), the vertical tab, in the exact order the Object
        ' constructor splits them back, with a trailing separator after EnterAction. Nothing is
        ' escaped, so a field must not itself contain Chr(11) or every later field shifts.
        Return m_Author & Chr(11) & _
               m_Category & Chr(11) & _
               m_Comment & Chr(11) & _
               m_Keyword & Chr(11) & _
               m_Source & Chr(11) & _
               m_Subject & Chr(11) & _
               m_Title & Chr(11) & _
               m_Created.ToString & Chr(11) & _
               m_Modified.ToString & Chr(11) & _
               CInt(m_EnterAction).ToString & Chr(11)
    End Function

    '*****************************************************************************
    'Routine:       GetEnterAction
    'Description:   get EnterAction Summary property
    '*****************************************************************************
    Public Overloads Function GetEnterAction() As EditEnterAction
        Return m_EnterAction
    End Function

    '*****************************************************************************
    'Routine:       SetEnterAction
    'Description:   set EnterAction summary property
    '*****************************************************************************
    Public Overloads Function SetEnterAction(ByVal Value As EditEnterAction) As Boolean
        m_EnterAction = Value
    End Function

    Private Property EnterAction() As EditEnterAction
        Get
            Return m_EnterAction
        End Get
        Set(ByVal Value As EditEnterAction)
            m_EnterAction = Value
        End Set
    End Property

    <CategoryAttribute("General"), _
    Description("Displays the author that is associated with the object."), _
    DefaultValueAttribute(True)> _
    Public Property Author() As String
        Get
            Return m_Author
        End Get
        Set(ByVal Value As String)
            m_Author = Value
        End Set
    End Property

    <CategoryAttribute("Misc"), _
    Description("Displays the category that is associated with the object."), _
    DefaultValueAttribute(True)> _
    Public Property Category() As String
        Get
            Return m_Category
        End Get
        Set(ByVal Value As String)
            m_Category = Value
        End Set
    End Property

    <CategoryAttribute("Misc"), _
    Description("Displays the comment that is associated with the object."), _
    DefaultValueAttribute(True)> _
    Public Property Comment() As String
        Get
            Return m_Comment
        End Get
        Set(ByVal Value As String)
            m_Comment = Value
        End Set
    End Property

    <CategoryAttribute("Misc"), _
    Description("Displays the keyword that is associated with the object."), _
    DefaultValueAttribute(True)> _
    Public Property Keyword() As String
        Get
            Return m_Keyword
        End Get
        Set(ByVal Value As String)
            m_Keyword = Value
        End Set
    End Property

    <CategoryAttribute("Misc"), _
    Description("Displays the source that is associated with the object."), _
    DefaultValueAttribute(True)> _
    Public Property Source() As String
        Get
            Return m_Source
        End Get
        Set(ByVal Value As String)
            m_Source = Value
        End Set
    End Property

    <CategoryAttribute("Misc"), _
    Description("Displays the subject that is associated with the object."), _
    DefaultValueAttribute(True)> _
    Public Property Subject() As String
        Get
            Return m_Subject
        End Get
        Set(ByVal Value As String)
            m_Subject = Value
        End Set
    End Property

    <CategoryAttribute("Misc"), _
    Description("Displays the title that is associated with the object."), _
    DefaultValueAttribute(True)> _
    Public Property Title() As String
        Get
            Return m_Title
        End Get
        Set(ByVal Value As String)
            m_Title = Value
        End Set
    End Property

    <CategoryAttribute("General"), _
    Description("Displays the date that the file or folder was created."), _
    DefaultValueAttribute(True)> _
    Public Property Created() As Date
        Get
            Return m_Created
        End Get
        Set(ByVal Value As Date)
            m_Created = Value
        End Set
    End Property

    <CategoryAttribute("General"), _
    Description("Displays the date that the information in this file or folder was last changed."), _
    DefaultValueAttribute(True)> _
    Public Property Modified() As Date
        Get
            Return m_Modified
        End Get
        Set(ByVal Value As Date)
            m_Modified = Value
        End Set
    End Property
#End Region

    '*****************************************************************************
    'Routine:       Summary
    'Description:   Constructor
    '*****************************************************************************
    Public Sub New(Optional ByVal NewDocument As Boolean = True)
        ' A new document is stamped with the current user name and the current time, and
        ' EnterAction starts at MoveToNextColumnWrap.
        m_Author = Environment.UserName
        m_Created = DateTime.Now
        m_Modified = DateTime.Now
        m_EnterAction = EditEnterAction.MoveToNextColumnWrap
        ' For an existing document both dates are reset to Date's default value, while Author and
        ' EnterAction keep the defaults set above.
        If Not NewDocument Then
            m_Created = Nothing
            m_Modified = Nothing
        End If
    End Sub

    '*****************************************************************************
    'Routine:       Summary
    'Description:   Constructor
    '*****************************************************************************
    Public Sub New(ByVal Tag As Object)
        ' These defaults stay in effect if Tag is Nothing or if parsing stops early in the outer
        ' Catch.
        m_Author = Environment.UserName
        m_Created = DateTime.Now
        m_Modified = DateTime.Now
        m_EnterAction = EditEnterAction.MoveToNextColumnWrap
        Try
            If Tag Is Nothing Then Exit Sub
            ' Ten separators are appended so the split always yields at least eleven entries and
            ' indexes 0 to 9 stay in range. For Tag "Ann" the array is "Ann" followed by ten empty
            ' strings, giving Author "Ann" and empty text fields.
            Dim st As String = Tag.ToString & New String(CChar(Chr(11)), 10)
            Dim i As Integer
            Dim data() As String = st.Split(New Char() {CChar(Chr(11))})
            m_Author = data(i)
            i += 1 : m_Category = data(i)
            i += 1 : m_Comment = data(i)
            i += 1 : m_Keyword = data(i)
            i += 1 : m_Source = data(i)
            i += 1 : m_Subject = data(i)
            i += 1 : m_Title = data(i)
            i += 1
            ' A date that CDate rejects clears both dates. In the "Ann" example CDate("") throws
            ' here, then CInt on an empty field throws, and the outer Catch leaves EnterAction at
            ' MoveToNextColumnWrap.
            Try
                m_Created = CDate(data(i)) : i += 1
                m_Modified = CDate(data(i)) : i += 1
            Catch ex As Exception
                m_Created = Nothing : m_Modified = Nothing
            End Try
            m_EnterAction = CType(CInt(data(i)), EditEnterAction) : i += 1
        Catch ex As Exception
        End Try
    End Sub

End Class
