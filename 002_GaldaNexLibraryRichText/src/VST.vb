Public Module VST

    'Convert tab stops in inches to a Rich Text file with the required tab stops
    Public Function TabStopConvert(ByVal TabStops() As Double) As String
        Dim iPoint As Integer
        Dim dFactor As Double
        Dim rtfTest As String
        Dim con As Container
        Try
            ' The slash divides as floating point, so dFactor is 38.4; a stop at 2 becomes 76.8.
            dFactor = 576 / 15
            rtfTest = System.IO.Path.GetTempFileName()
            'Create a new RTF control in a form

            con = New Container

            'Assign the tabstops to the new control
            With con.rtfOut
                .SelTabCount = TabStops.Length
                ' Indexes 0 to 32 fill at most 33 stops; an empty input skips the loop.
                For iPoint = 0 To Math.Min((TabStops.Length - 1), 32)
                    .SelTabs(iPoint) = dFactor * TabStops(iPoint)
                Next
                .SaveFile(rtfTest)
            End With
            Return rtfTest
        Catch ex As Exception
            ' Any failure, including a null input, yields an empty path instead of an exception.
            Return ""
        Finally
            If con IsNot Nothing Then con.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Works like the array version, reading each combo box item as a number.
    ''' </summary>
    Public Function TabStopConvert(ByVal cbo As System.Windows.Forms.ComboBox) As String
        Dim iPoint As Integer
        Dim dFactor As Double
        Dim rtfTest As String
        Dim con As Container
        Try
            dFactor = 576 / 15
            rtfTest = System.IO.Path.GetTempFileName()
            'Create a new RTF control in a form

            con = New Container

            'Assign the tabstops to the new control
            With con.rtfOut
                .SelTabCount = cbo.Items.Count
                For iPoint = 0 To Math.Min((cbo.Items.Count - 1), 32)
                    ' CDbl throws on an item that is not numeric, so the whole call returns an
                    ' empty path.
                    .SelTabs(iPoint) = dFactor * CDbl(cbo.Items(iPoint))
                Next
                .SaveFile(rtfTest)
            End With
            Return rtfTest
        Catch ex As Exception
            Return ""
        Finally
            If con IsNot Nothing Then con.Dispose()
        End Try
    End Function

    Public Function TabStopConvert(ByVal lst As System.Windows.Forms.ListBox) As String
        Dim iPoint As Integer
        Dim dFactor As Double
        Dim rtfTest As String
        Dim con As Container
        Try
            dFactor = 576 / 15
            rtfTest = System.IO.Path.GetTempFileName()
            'Create a new RTF control in a form

            con = New Container

            'Assign the tabstops to the new control
            With con.rtfOut
                .SelTabCount = lst.Items.Count
                For iPoint = 0 To Math.Min((lst.Items.Count - 1), 32)
                    .SelTabs(iPoint) = dFactor * CDbl(lst.Items(iPoint))
                Next
                .SaveFile(rtfTest)
            End With
            Return rtfTest
        Catch ex As Exception
            Return ""
        Finally
            If con IsNot Nothing Then con.Dispose()
        End Try
    End Function

End Module
