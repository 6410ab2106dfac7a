' Holds and prepares the recoding settings that frmCode keeps for the spreadsheet columns it
' lists. The nested CodeData wraps one column as a Variable, picks a default coding method from
' the column's type, and carries the value lists and on/off flags for each method. The two
' Initialize functions read the category items from the matching column of the active book's
' sheet. They rebuild the boolean names or fuzzy grades on the CodeData attached to the variable
' selected in lstVariable, so a variable must be selected before they can do anything. The Clean
' functions empty the form's entry boxes between edits.
Imports GaldaNex.Win.XDataCoding
Imports FarPoint.Win

Imports System.Data.OleDb
Imports System.Data.Odbc

Imports GaldaNex.DBEngine
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType

Partial Public Class frmCode
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region


#Region " Recoding Functions "

    ''' <summary>
    ''' Settings for recoding one column; the inherited RecodeType decides which of the lists below
    ''' applies.
    ''' </summary>
    Private Class CodeData
        Inherits XDataCoding

        ''' <summary>
        ''' Names of the columns to create; the constructor seeds one name, "C_" plus the column
        ''' label, for numeric and other non-category columns, and leaves the list empty for
        ''' category columns.
        ''' </summary>
        Private m_TargetNames As ArrayList = New ArrayList()

        ''' <summary>
        ''' Each list holds the entries for one coding method; the boolean and fuzzy lists are
        ''' rebuilt by the Initialize functions from the column's combo-box items.
        ''' </summary>
        Private m_Cat2NumBooleanValues As ArrayList = New ArrayList()
        Private m_Cat2NumFuzzyValues As ArrayList = New ArrayList()
        Private m_Num2CatCutPoints As ArrayList = New ArrayList()
        Private m_Num2CatSingleValues As ArrayList = New ArrayList()
        Private m_Old2NewValues As ArrayList = New ArrayList()

        ''' <summary>
        ''' Flags that mark whether a method's settings are switched on; this class only stores them
        ''' and never reads them itself.
        ''' </summary>
        Private m_Cat2NumBooleActivated As Boolean = False
        Private m_Cat2NumFuzzyActivated As Boolean = False
        Private m_Num2CatPointsActivated As Boolean = False

        Private m_Variable As Variable

        Public ReadOnly Property Data() As CodeData
            Get
                ' Returns the object itself, so code holding it through a property can reach it
                ' typed as CodeData.
                Return Me
            End Get
        End Property


        Public ReadOnly Property Variable() As Variable
            Get
                Return Me.m_Variable
            End Get
        End Property

        Public Property Num2CatPointsActivated() As Boolean
            Get
                Return Me.m_Num2CatPointsActivated
            End Get
            Set(ByVal Value As Boolean)
                Me.m_Num2CatPointsActivated = Value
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

        Public Property Cat2NumFuzzyActivated() As Boolean
            Get
                Return Me.m_Cat2NumFuzzyActivated
            End Get
            Set(ByVal Value As Boolean)
                Me.m_Cat2NumFuzzyActivated = Value
            End Set
        End Property

        Public Property Cat2NumBooleanValues() As ArrayList
            Get
                Return Me.m_Cat2NumBooleanValues
            End Get
            Set(ByVal Value As ArrayList)
                Me.m_Cat2NumBooleanValues = Value
            End Set
        End Property

        Public Property Cat2NumFuzzyValues() As ArrayList
            Get
                Return Me.m_Cat2NumFuzzyValues
            End Get
            Set(ByVal Value As ArrayList)
                Me.m_Cat2NumFuzzyValues = Value
            End Set
        End Property

        Public Property Old2NewValues() As ArrayList
            Get
                Return Me.m_Old2NewValues
            End Get
            Set(ByVal Value As ArrayList)
                Me.m_Old2NewValues = Value
            End Set
        End Property

        Public Property Num2CatCutPoints() As ArrayList
            Get
                Return Me.m_Num2CatCutPoints
            End Get
            Set(ByVal Value As ArrayList)
                Me.m_Num2CatCutPoints = Value
            End Set
        End Property

        Public Property Num2CatSingleValues() As ArrayList
            Get
                Return Me.m_Num2CatSingleValues
            End Get
            Set(ByVal Value As ArrayList)
                Me.m_Num2CatSingleValues = Value
            End Set
        End Property

        Public Property TargetNames() As ArrayList
            Get
                Return Me.m_TargetNames
            End Get
            Set(ByVal Value As ArrayList)
                Me.m_TargetNames = Value
            End Set
        End Property

        Public Sub New(ByVal Column As FarPoint.Win.Spread.Column)
            ' Wraps the column; the type checks below run in order, so a column that reports both
            ' category and numeric is treated as category.
            Me.m_Variable = New Variable(Column, Nothing)
            If Me.m_Variable.IsCategory Then
                RecodeType = CodingMethod.Cat2NumBoole
            ElseIf Me.m_Variable.IsNumeric Then
                RecodeType = CodingMethod.Num2CatCutPoint
                ' For a column labelled Age, the single target name becomes C_Age.
                Me.m_TargetNames.Add("C_" & Column.Label)
            Else
                RecodeType = CodingMethod.Old2New
                Me.m_TargetNames.Add("C_" & Column.Label)
            End If
        End Sub

    End Class

    Private Function InitializeCat2NumFuzzyValues(ByVal Data As CodeData) As Boolean

        ' Returns False without touching any list when nothing is selected or the variable has no
        ' categories.
        If Me.lstVariable.SelectedIndex = -1 Then
            Return False
        ElseIf Not Data.Variable.IsCategory Then
            Return False
        Else

            Dim nColumn As Integer = Data.Variable.ColumnIndex

            Try
                Dim Col As Integer
                Dim iColumnCount As Integer

                Dim nRowCount As Integer
                ' Reads from the sheet of whichever book window is active in the main form, not
                ' from a sheet passed in.
                With CType(VstResources.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet
                    iColumnCount = .ColumnCount
                    ' If the column's cell type is not a combo box, this line throws, and the
                    ' Catch reports the error through SetMessage.
                    nRowCount = CType(.Columns(nColumn).CellType, ComboBoxCellType).Items.Length
                    Dim sList() As String
                    sList = CType(.Columns(nColumn).CellType, ComboBoxCellType).Items
                    ' The grades are written to the CodeData of the variable selected in
                    ' lstVariable, reached through its DataObject.
                    With CType(CType(Me.lstVariable.SelectedItem, Variable).DataObject(), CodeData)
                        Dim myFuzzyValues As ArrayList
                        myFuzzyValues = CType(.Cat2NumFuzzyValues, ArrayList)
                        ' Clearing first means a second call replaces the grades instead of
                        ' appending another set.
                        myFuzzyValues.Clear()
                        For Col = 0 To nRowCount - 1
                            ' VB "/" divides as Double, so the n items get evenly spaced grades 0,
                            ' 1/(n-1), ..., 1 in list order. For example, 3 items give 0, 0.5 and
                            ' 1. A single item gets grade 0, like the first item of any list.
                            myFuzzyValues.Add(New XDataCoding.FuzzyValue(Col / Math.Max(nRowCount - 1, 1), sList(Col)))
                        Next Col
                        ' Only drops the local reference; the filled list stays on the CodeData.
                        myFuzzyValues = Nothing
                    End With
                End With


            Catch eR As Exception
                VstResources.SetMessage(eR)
            End Try
        End If
    End Function

    ''' <summary>
    ''' Uses the same guards and the same source column as the fuzzy version, but builds one name
    ''' per category item.
    ''' </summary>
    Private Function InitializeCat2NumBooleanNames(ByVal Data As CodeData) As Boolean

        If Me.lstVariable.SelectedIndex = -1 Then

            Return False

        ElseIf Not Data.Variable.IsCategory Then

            Return False

        Else

            Dim nColumn As Integer = Data.Variable.ColumnIndex
            Try

                Dim Col As Integer
                Dim iColumnCount As Integer
                Dim nRowCount As Integer
                Dim sList() As String

                With CType(VstResources.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet
                    iColumnCount = .ColumnCount
                    nRowCount = CType(.Columns(nColumn).CellType, ComboBoxCellType).Items.Length
                    sList = CType(.Columns(nColumn).CellType, ComboBoxCellType).Items
                End With

                With CType(CType(Me.lstVariable.SelectedItem, Variable).DataObject(), CodeData)

                    .Cat2NumBooleanValues.Clear()

                    For Col = 0 To nRowCount - 1

                        ' Each name is the column index plus the sheet's column count, a hyphen,
                        ' then the item; for column 2 in a 10-column sheet with items A and B this
                        ' gives 12-A and 12-B.
                        .Cat2NumBooleanValues.Add(CStr(nColumn + iColumnCount) & "-" & sList(Col))

                    Next Col

                End With

            Catch eR As Exception
                VstResources.SetMessage(eR)
            End Try
        End If

    End Function

    Private Function CleanOld2New() As Boolean

        ' Empties the old-to-new entry boxes and hides the upper-bound box until it is needed
        ' again.
        Me.txtOld2NewNewValue.Text = ""
        Me.txtOld2NewOldValueLower.Text = ""
        Me.txtOld2NewOldValueUpper.Text = ""
        Me.txtOld2NewOldValueUpper.Visible = False
        ' The ampersand makes the following character the button's keyboard access key in Windows
        ' Forms.
        Me.cmdTo.Text = "&>>"

    End Function

    Private Function CleanTextBox() As Boolean

        Me.txtCat2NumBoolean.Text = ""
        Me.txtCat2NumFuzzy.Text = ""
        Me.txtNum2CatCutPoint.Text = ""
        Me.txtNum2CatEqualCount.Text = ""
        Me.txtNum2CatEqualRange.Text = ""
        Me.txtNum2CatSingleValue.Text = ""

        ' Resets the old-to-new boxes too, so one call clears every recoding entry box on the
        ' form.
        Me.CleanOld2New()

    End Function

#End Region


End Class
