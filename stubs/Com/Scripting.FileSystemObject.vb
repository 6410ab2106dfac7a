' Stands in for Scripting.FileSystemObject and Scripting.File of the Microsoft Scripting Runtime
' (scrrun.dll), as far as the file-properties dialog reads a file's type text and size.
' Over System.IO.FileInfo. Type is the name Windows gives a file type without a registered
' description: the extension in capitals followed by " File" ("File" without an extension).
Namespace Scripting

    Public Class FileSystemObject
        Public Function GetFile(ByVal FilePath As String) As File
            If Not IO.File.Exists(FilePath) Then Throw New IO.FileNotFoundException("File not found", FilePath)
            Return New File(New IO.FileInfo(FilePath))
        End Function
    End Class

    Public Class File
        Private ReadOnly m_Info As IO.FileInfo

        Friend Sub New(ByVal Info As IO.FileInfo)
            m_Info = Info
        End Sub

        ''' <summary>Size in bytes.</summary>
        Public ReadOnly Property Size() As Long
            Get
                Return m_Info.Length
            End Get
        End Property

        Public ReadOnly Property Type() As String
            Get
                Dim ext As String = m_Info.Extension.TrimStart("."c)
                Return If(ext = "", "File", ext.ToUpperInvariant() & " File")
            End Get
        End Property
    End Class

End Namespace
