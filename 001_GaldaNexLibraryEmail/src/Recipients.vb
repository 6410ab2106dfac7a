''' <summary>
''' The recipients of one Message, in the order they were added. Message.Send gives each its slot
''' in the MAPI compose buffer by its index here.
''' </summary>
Public Class Recipients
    Inherits System.Collections.CollectionBase

    Default Public ReadOnly Property Item(ByVal Index As Integer) As Recipient
        Get
            Return CType(Me.List.Item(Index), Recipient)
        End Get
    End Property

    ''' <summary>
    ''' Creates a recipient from the address, display name and list type, and adds it.
    ''' </summary>
    Public Function Add(ByVal Address As String, ByVal DisplayName As String, ByVal Type As RecipientType) As Recipient
        Dim rec As Recipient = New Recipient
        rec.Address = Address
        rec.DisplayName = DisplayName
        rec.Type = Type
        Me.List.Add(rec)
        Return rec
    End Function

    Public Function IndexOf(ByVal Recipient As Recipient) As Integer
        Return Me.List.IndexOf(Recipient)
    End Function
End Class
