''' <summary>
''' Hosts the rtfOut rich text box that TabStopConvert fills with tab stops and saves to file.
''' </summary>
Public Class Container

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
