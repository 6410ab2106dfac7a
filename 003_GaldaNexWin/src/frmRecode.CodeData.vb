' Holds part of the recode form: the per-variable recoding settings, the functions that seed them
' and the check run before recoding. Each variable in lstVariable carries a CodeData in its
' DataObject, and its constructor picks a default coding method from the variable's kind. The
' Initialize functions refill one value list of that object from the variable's Levels, or from
' the column's minimum and maximum computed on the active workbook sheet. ValidSetting then walks
' the checked variables and tests the list or count that each chosen method needs. The remaining
' handlers route Help requests to form-level or list-level topics.
Partial Public Class frmRecode
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Recoding state for one variable; RecodeType, Num2CatNumberofBins and UniqueValueType are
    ''' inherited from XDataCoding, while the lists here hold the values each coding method works
    ''' on.
    ''' </summary>
    Private Class CodeData
        Inherits XDataCoding

        ''' <summary>
        ''' Output column names; the constructor seeds one name for non-category variables and
        ''' leaves the list empty for categories.
        ''' </summary>
        Private m_TargetNames As New ArrayList
        Private m_Cat2NumBooleanValues As New ArrayList
        Private m_Cat2NumFuzzyValues As New ArrayList
        Private m_Cat2NumIndexValues As New ArrayList
        Private m_Num2CatCutPoints As New ArrayList
        Private m_Num2CatUniqueValues As New ArrayList
        Private m_Old2NewValues As New ArrayList
        Private m_Cat2NumBooleActivated As Boolean = False
        Private m_Cat2NumIndexActivated As Boolean = False
        Private m_Cat2NumFuzzyActivated As Boolean = False
        Private m_Num2CatPointsActivated As Boolean = False
        ''' <summary>
        ''' Set once in the constructor and exposed read-only; the functions below read its Levels,
        ''' ColumnIndex and type checks.
        ''' </summary>
        Private m_Variable As Variable
        '----------------------------------------------------------------------------------------------------
        Public ReadOnly Property Data() As CodeData
            Get
                ' Returns the instance itself, so edits made through Data change these same lists.
                Return Me
            End Get
        End Property
        '----------------------------------------------------------------------------------------------------
        Public ReadOnly Property Variable() As Variable
            Get
                Return m_Variable
            End Get
        End Property
        Public Property Num2CatPointsActivated() As Boolean
            Get
                Return m_Num2CatPointsActivated
            End Get
            Set(ByVal Value As Boolean)
                m_Num2CatPointsActivated = Value
            End Set
        End Property
        Public Property Cat2NumBooleanActivated() As Boolean
            Get
                Return m_Cat2NumBooleActivated
            End Get
            Set(ByVal Value As Boolean)
                m_Cat2NumBooleActivated = Value
            End Set
        End Property
        Public Property Cat2NumIndexActivated() As Boolean
            Get
                Return m_Cat2NumIndexActivated
            End Get
            Set(ByVal Value As Boolean)
                m_Cat2NumIndexActivated = Value
            End Set
        End Property
        Public Property Cat2NumFuzzyActivated() As Boolean
            Get
                Return m_Cat2NumFuzzyActivated
            End Get
            Set(ByVal Value As Boolean)
                m_Cat2NumFuzzyActivated = Value
            End Set
        End Property
        ''' <summary>
        ''' Each list setter replaces the whole ArrayList reference, so a caller still holding the
        ''' old list no longer sees later changes.
        ''' </summary>
        Public Property Cat2NumBooleanValues() As ArrayList
            Get
                Return m_Cat2NumBooleanValues
            End Get
            Set(ByVal Value As ArrayList)
                m_Cat2NumBooleanValues = Value
            End Set
        End Property
        Public Property Cat2NumIndexValues() As ArrayList
            Get
                Return m_Cat2NumIndexValues
            End Get
            Set(ByVal Value As ArrayList)
                m_Cat2NumIndexValues = Value
            End Set
        End Property
        Public Property Cat2NumFuzzyValues() As ArrayList
            Get
                Return m_Cat2NumFuzzyValues
            End Get
            Set(ByVal Value As ArrayList)
                m_Cat2NumFuzzyValues = Value
            End Set
        End Property
        Public Property Old2NewValues() As ArrayList
            Get
                Return m_Old2NewValues
            End Get
            Set(ByVal Value As ArrayList)
                m_Old2NewValues = Value
            End Set
        End Property
        Public Property Num2CatCutPoints() As ArrayList
            Get
                Return m_Num2CatCutPoints
            End Get
            Set(ByVal Value As ArrayList)
                m_Num2CatCutPoints = Value
            End Set
        End Property
        Public Property Num2CatUniqueValues() As ArrayList
            Get
                Return m_Num2CatUniqueValues
            End Get
            Set(ByVal Value As ArrayList)
                m_Num2CatUniqueValues = Value
            End Set
        End Property

        Public Property TargetNames() As ArrayList
            Get
                Return m_TargetNames
            End Get
            Set(ByVal Value As ArrayList)
                m_TargetNames = Value
            End Set
        End Property
        '------------------------------------------------------------------
        Public Sub New(ByVal Column As FarPoint.Win.Spread.Column, ByVal Sheet As Sheet)
            ' IsCategory is tested first, so a variable that is both a category and computable
            ' gets Boole coding. Computable variables default to cut points and all others to
            ' old-to-new mapping; those two also get a target name of "C_" plus the column label,
            ' e.g. label Age gives C_Age.
            m_Variable = New Variable(Column, Sheet)
            If m_Variable.IsCategory Then
                Me.RecodeType = XDataCoding.CodingMethod.Cat2NumBoole
            ElseIf m_Variable.IsComputable Then
                Me.RecodeType = XDataCoding.CodingMethod.Num2CatCutPoint
                m_TargetNames.Add("C_" + Column.Label)
            Else
                Me.RecodeType = XDataCoding.CodingMethod.Old2New
                m_TargetNames.Add("C_" + Column.Label)
            End If
        End Sub
    End Class

    '==================================================================================================
#Region " Private precedure "
    '--------------------------------------------------------------------------------------------------
    Private Function InitializeNum2CatUniqueValues(ByVal Data As CodeData) As Boolean
        ' Each Initialize function gives up with False when nothing is selected in the variable
        ' list, even though it reads its data from the Data argument.
        If lstVariable.SelectedIndex = -1 Then Return False
        Dim i, j As Integer
        Dim s As String()
        With Data.Variable
            s = .Levels
            j = s.Length
            Try
                With Data.Num2CatUniqueValues
                    ' Clearing before AddRange keeps repeated runs from piling up duplicate
                    ' levels.
                    .Clear()
                    .AddRange(s)
                End With
            Catch ex As Exception
                ' Errors are reported through VST.SetMessage rather than thrown, so the caller
                ' carries on.
                VST.SetMessage(ex)
            End Try
        End With
    End Function
    '--------------------------------------------------------------------------------------------------
    Private Function InitializeNum2CatCutPoints(ByVal Data As CodeData) As Boolean
        ' Seeds three cut points, minimum, midpoint and maximum, and only for numeric variables.
        If lstVariable.SelectedIndex = -1 Then Return False
        If Not Data.Variable.IsNumeric Then Return False
        Dim i, j As Double
        Dim Column As Integer = Data.Variable.ColumnIndex
        Dim r As Integer
        Dim s, t As String
        Try
            ' The active MDI child is cast to frmBook; any other window type throws, and the Catch
            ' reports it.
            With CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook
                ' Layout is suspended while a scratch row is added, used for formulas and removed
                ' again.
                .SuspendLayout()
                With .ActiveSheet
                    ' A scratch row below the data holds the MIN and MAX formulas; the row count
                    ' is restored afterwards.
                    .RowCount += 1
                    ' r is the zero-based index of the scratch row, and the A1-style range rows 1
                    ' through r cover exactly the rows above it. With 10 data rows, r is 10 and
                    ' the formula spans s1:s10.
                    r = .RowCount - 1
                    ' The column's auto header text serves as the column reference inside the
                    ' formula.
                    s = .GetColumnAutoText(Column)
                    .Cells(r, Column).Formula = "MIN(" + s + "1:" + s + r.ToString + ")"
                    ' j receives the minimum and i the maximum; Val turns a non-numeric result
                    ' into 0.
                    j = Val(.GetValue(r, Column))
                    .Cells(r, Column).Formula = "MAX(" + s + "1:" + s + r.ToString + ")"
                    t = .GetText(r, Column)
                    i = Val(.GetValue(r, Column))
                    .RowCount -= 1
                End With
                .ResumeLayout()
            End With
            ' The results are written to the selected item's DataObject, not to the Data argument,
            ' so the selection must be the same variable as Data.
            With CType(CType(lstVariable.SelectedItem, Variable).DataObject, CodeData).Num2CatCutPoints
                .Clear()
                ' Stored as strings in ascending order; e.g. minimum 2 and maximum 10 give "2",
                ' "6" and "10".
                .Add(j.ToString)
                .Add(((i + j) / 2).ToString)
                .Add(i.ToString)
            End With
        Catch ex As Exception
            VST.SetMessage(ex)
        End Try

    End Function
    '--------------------------------------------------------------------------------------------------
    Private Function InitializeCat2NumFuzzyValues(ByVal Data As CodeData) As Boolean
        If lstVariable.SelectedIndex = -1 Then Return False
        Dim i, j As Integer
        Dim s As String()
        With Data.Variable
            s = .Levels
            j = s.Length
            Try
                With Data.Cat2NumFuzzyValues
                    .Clear()
                    ' Scores are spaced evenly from 0 to 1 in the order of Levels. For example, 3
                    ' levels score 0, 0.5 and 1. A single level scores 0, like the first level of any list.
                    For i = 0 To j - 1
                        ' VB's / yields a Double even for Integer operands, so the scores are
                        ' fractions and are not truncated.
                        .Add(New XDataCoding.FuzzyValue(i / Math.Max(j - 1, 1), s(i)))
                    Next
                End With
            Catch ex As Exception
                VST.SetMessage(ex)
            End Try
        End With
    End Function
    '--------------------------------------------------------------------------------------------------
    Private Function InitializeCat2NumIndexValues(ByVal Data As CodeData) As Boolean
        If lstVariable.SelectedIndex = -1 Then Return False
        Dim i, j As Integer
        Dim s As String()
        With Data.Variable
            s = .Levels
            j = s.Length
            Try
                With Data.Cat2NumIndexValues
                    .Clear()
                    For i = 0 To j - 1
                        ' Each level's code is its zero-based position in Levels, e.g. levels A, B
                        ' and C become 0, 1 and 2.
                        .Add(New XDataCoding.IndexValue(i, s(i)))
                    Next
                End With
            Catch ex As Exception
                VST.SetMessage(ex)
            End Try
        End With
    End Function
    '--------------------------------------------------------------------------------------------------
    Private Function InitializeCat2NumBooleanNames(ByVal Data As CodeData) As Boolean
        If lstVariable.SelectedIndex = -1 Then Return False
        Dim i, j, c, Column As Integer
        Dim s As String()
        Column = Data.Variable.ColumnIndex
        With Data.Variable
            s = .Levels
            Try
                j = s.Length
                ' c is the count of non-empty columns in the active sheet, added to the variable's
                ' column index to build a shared prefix.
                c = CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet.NonEmptyColumnCount
                With Data
                    .Cat2NumBooleanValues.Clear()
                    For i = 0 To j - 1
                        ' Every name gets the same prefix because Column and c do not change in
                        ' the loop; column index 2, 5 non-empty columns and levels M and F give
                        ' "7-M" and "7-F".
                        .Cat2NumBooleanValues.Add(CStr(Column + c) + "-" + s(i))
                    Next
                End With
            Catch ex As Exception
                VST.SetMessage(ex)
            End Try
        End With
    End Function
    '--------------------------------------------------------------------------------------------------
    Private Function CleanOld2New() As Boolean
        ' Returns the old-to-new inputs to single-value entry: the boxes are emptied, the
        ' upper-bound box is hidden and the button caption is reset.
        txtOld2NewNewValue.Text = ""
        txtOld2NewOldValueLower.Text = ""
        txtOld2NewOldValueUpper.Text = ""
        txtOld2NewOldValueUpper.Visible = False
        ' The & makes the next character the button's access key.
        cmdTo.Text = "&>>"
    End Function
    '--------------------------------------------------------------------------------------------------
    Private Function CleanTextBox() As Boolean
        ' Empties every recode input box, including the old-to-new ones through CleanOld2New.
        txtCat2NumBoolean.Text = ""
        txtCat2NumFuzzy.Text = ""
        txtNum2CatCutPoint.Text = ""
        txtNum2CatNumberOfBins.Text = ""
        txtNum2CatUniqueValues.Text = ""
        CleanOld2New()
    End Function
    '----------------------------------------------------------------------------------------------------
    Private Function ValidSetting() As Boolean
        ' Checks every checked variable against the rule for its chosen method and stops at the
        ' first failure. On failure it shows a message, selects that variable and focuses the
        ' control where the value is fixed; it returns True only when all pass.
        Dim Data As CodeData
        Dim Variable As Variable, MaxLevelCount As Integer
        With lstVariable
            If .CheckedItems.Count = 0 Then
                ' MsgBox style 16 shows the critical (stop) icon.
                MsgBox(VST.mainres.GetString("select.one.atleast"), 16)
                .Focus()
                STAT.ActivateTimer(lstVariable)
                Return False
            End If
            ' The selection is cleared before the loop; it stays cleared on success and is moved
            ' to the failing variable otherwise.
            .SelectedIndex = -1

            For Each Variable In .CheckedItems
                Data = CType(Variable.DataObject, CodeData)
                ' Cut-point lists are capped at the smaller of STAT.GetColumnSize for the column
                ' and 1024; if that size is 300, at most 300 cut points pass.
                MaxLevelCount = Math.Min(1024, STAT.GetColumnSize(Variable.Parent.owner, Variable.ColumnIndex))
                Select Case Data.RecodeType
                    Case XDataCoding.CodingMethod.Cat2NumBoole
                        ' This tests the values stored in Data for this variable.
                        If Data.Cat2NumBooleanValues.Count = 0 Then
                            MsgBox(VST.mainres.GetString("list.empty"), 16)
                            .SelectedItem = Variable
                            lstCat2NumBoolean.Focus()
                            STAT.ActivateTimer(lstCat2NumBoolean)
                            Return False
                        End If
                    Case XDataCoding.CodingMethod.Cat2NumFuzzy
                        If Data.Cat2NumFuzzyValues.Count = 0 Then
                            MsgBox(VST.mainres.GetString("list.empty"), 16)
                            .SelectedItem = Variable
                            lstCat2NumFuzzy.Focus()
                            STAT.ActivateTimer(lstCat2NumFuzzy)
                            Return False
                        End If
                    Case XDataCoding.CodingMethod.Num2CatCutPoint
                        ' At least two cut points are needed; the three seeded by
                        ' InitializeNum2CatCutPoints pass.
                        If Data.Num2CatCutPoints.Count < 2 Then
                            MsgBox(VST.mainres.GetString("list.count.<2"), 16)
                            .SelectedItem = Variable
                            lstNum2CatCutPoint.Focus()
                            STAT.ActivateTimer(lstNum2CatCutPoint)
                            Return False
                        End If
                        If Data.Num2CatCutPoints.Count > MaxLevelCount Then
                            MsgBox(VST.mainres.GetString("list.overflow"), 16)
                            .SelectedItem = Variable
                            lstNum2CatCutPoint.Focus()
                            STAT.ActivateTimer(lstNum2CatCutPoint)
                            Return False
                        End If
                    Case XDataCoding.CodingMethod.Num2CatBinning
                        ' The bin count must lie in 2 to 1024 inclusive; 1 and 1025 both fail.
                        If Data.Num2CatNumberofBins < 2 Then
                            MsgBox(VST.mainres.GetString("level.count.<2"), 16)
                            .SelectedItem = Variable
                            txtNum2CatNumberOfBins.Focus()
                            STAT.ActivateTimer(txtNum2CatNumberOfBins)
                            Return False
                        End If
                        If Data.Num2CatNumberofBins > 1024 Then
                            MsgBox(VST.mainres.GetString("level.count.overflow"), 16)
                            .SelectedItem = Variable
                            txtNum2CatNumberOfBins.Focus()
                            STAT.ActivateTimer(txtNum2CatNumberOfBins)
                            Return False
                        End If
                    Case XDataCoding.CodingMethod.Num2CatUniqueValues
                        ' Only Manual unique-value mode requires a list; other modes pass with any
                        ' count.
                        If Data.UniqueValueType = XDataCoding.UniqueValueMethod.Manual AndAlso Data.Num2CatUniqueValues.Count < 2 Then
                            MsgBox(VST.mainres.GetString("list.count.<2"), 16)
                            .SelectedItem = Variable
                            ' DoEvents lets pending messages from the selection change run before
                            ' focus moves to the list.
                            Application.DoEvents()
                            lstNum2CatUniqueValues.Focus()
                            STAT.ActivateTimer(lstNum2CatUniqueValues)
                            Return False
                        End If
                        If Data.UniqueValueType = XDataCoding.UniqueValueMethod.Manual AndAlso Data.Num2CatUniqueValues.Count > 1024 Then
                            MsgBox(VST.mainres.GetString("list.overflow"), 16)
                            .SelectedItem = Variable
                            lstNum2CatUniqueValues.Focus()
                            Return False
                        End If
                    Case XDataCoding.CodingMethod.Old2New
                        ' Old-to-new coding needs at least one mapping.
                        If Data.Old2NewValues.Count = 0 Then
                            MsgBox(VST.mainres.GetString("list.empty"), 16)
                            .SelectedItem = Variable
                            lstOld2New.Focus()
                            Return False
                        End If
                End Select
            Next

        End With
        ' Reached only after every checked variable has passed its method's checks.
        Return True
    End Function
    '----------------------------------------------------------------------------------------------------
    Private Sub frm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        hlpevent.Handled = True
        STAT.ShowHelpTopic(Me, m_HelpTopic)
    End Sub
    '----------------------------------------------------------------------------------------------------
    Private Sub lstVariable_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles lstVariable.HelpRequested
        ' The variable list has its own help topic, and marking the event handled keeps the form's
        ' handler from also showing the general topic.
        hlpevent.Handled = True
        STAT.ShowHelpTopic(Me, m_HelpTopicSelectVariable)
    End Sub

#End Region

End Class
