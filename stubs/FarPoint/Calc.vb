' Stands in for FarPoint's calc engine: formulas of a sheet are parsed and evaluated by NPOI's
' XSSF formula evaluator over a mirror of the sheet's cells (the sheet's 500 columns exceed HSSF's 256); the Excel statistics functions NPOI lacks
' (STDEVP, QUARTILE, SKEW, KURT, HARMEAN, GEOMEAN, PEARSON, COVAR) are registered with it here.
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports NPOI.SS.Formula
Imports NPOI.SS.Formula.Eval
Imports NCellType = NPOI.SS.UserModel.CellType
Imports NFunction = NPOI.SS.Formula.Functions.Function
Imports FarPoint.CalcEngine

Namespace FarPoint.Win.Spread
    ''' <summary>The NPOI mirror of one sheet, built when a formula first needs it.</summary>
    Friend Class CalcSheet
        ''' <summary>
        ''' Cells beyond Excel's grid of 1,048,576 rows and 16,384 columns are left out of this
        ''' stub's NPOI mirror, so formulas read them as blank, and Evaluate answers #REF! for a
        ''' formula cell out there; a FarPoint sheet's own row and column counts are not bound to
        ''' these sizes.
        ''' </summary>
        Private Const MaxRows As Integer = 1048576, MaxCols As Integer = 16384
        Private ReadOnly m_Owner As SheetView
        Private m_Book As NPOI.XSSF.UserModel.XSSFWorkbook
        Private m_Sheet As NPOI.SS.UserModel.ISheet
        Private m_Eval As NPOI.XSSF.UserModel.XSSFFormulaEvaluator
        Private Shared ReadOnly s_ParseBook As NPOI.XSSF.UserModel.XSSFEvaluationWorkbook

        Shared Sub New()
            Dim book As New NPOI.XSSF.UserModel.XSSFWorkbook
            book.CreateSheet("Sheet1")
            s_ParseBook = NPOI.XSSF.UserModel.XSSFEvaluationWorkbook.Create(book)
            Register("STDEVP", New StatFunction(AddressOf StdevP))
            Register("QUARTILE", New QuartileFunction)
            Register("SKEW", New StatFunction(AddressOf Skew))
            Register("KURT", New StatFunction(AddressOf Kurt))
            Register("HARMEAN", New StatFunction(AddressOf HarMean))
            Register("GEOMEAN", New StatFunction(AddressOf GeoMean))
            Register("PEARSON", New PairFunction(AddressOf Pearson))
            Register("COVAR", New PairFunction(AddressOf Covar))
            ' NPOI answers #NUM! for STDEV/VAR of a single number where Excel answers #DIV/0!
            Replace("STDEV", New StatFunction(Function(x) If(x.Count < 2, CType(ErrorEval.DIV_ZERO, ValueEval), New NumberEval(Math.Sqrt(SampleVar(x))))))
            Replace("VAR", New StatFunction(Function(x) If(x.Count < 2, CType(ErrorEval.DIV_ZERO, ValueEval), New NumberEval(SampleVar(x)))))
        End Sub
        ''' <summary>Puts a function in place of NPOI's own one of that name (its function table).</summary>
        Private Shared Sub Replace(name As String, f As NFunction)
            Try
                Dim table = TryCast(GetType(FunctionEval).GetField("functions", Reflection.BindingFlags.Static Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).GetValue(Nothing), NFunction())
                Dim i = NPOI.SS.Formula.Function.FunctionMetadataRegistry.LookupIndexByName(name)
                If table IsNot Nothing AndAlso i >= 0 AndAlso i < table.Length Then table(i) = f
            Catch ex As Exception When TypeOf ex Is NullReferenceException OrElse TypeOf ex Is Reflection.TargetException OrElse TypeOf ex Is FieldAccessException
                ' NPOI's own one stays
            End Try
        End Sub
        Private Shared Function SampleVar(x As List(Of Double)) As Double
            Dim m = x.Sum / x.Count
            Return x.Sum(Function(v) (v - m) ^ 2) / (x.Count - 1)
        End Function
        Private Shared Sub Register(name As String, f As NFunction)
            Try
                WorkbookEvaluator.RegisterFunction(name, f)
            Catch ex As ArgumentException
                ' NPOI already has it
            End Try
        End Sub

        Public Sub New(owner As SheetView)
            m_Owner = owner
        End Sub

        Public Sub Invalidate()
            m_Book = Nothing : m_Sheet = Nothing : m_Eval = Nothing
        End Sub

        Private Sub Build()
            m_Book = New NPOI.XSSF.UserModel.XSSFWorkbook
            m_Sheet = m_Book.CreateSheet("Sheet1")
            For Each kv In m_Owner.Data.Cells
                If kv.Value.HasData Then Write(Grid.RowOf(kv.Key), Grid.ColOf(kv.Key), kv.Value)
            Next
            m_Eval = New NPOI.XSSF.UserModel.XSSFFormulaEvaluator(m_Book)
        End Sub

        ''' <summary>Mirrors one changed cell when the mirror exists.</summary>
        Public Sub Update(r As Integer, c As Integer, d As CellData)
            If m_Book Is Nothing Then Return
            Write(r, c, d)
            m_Eval.ClearAllCachedResultValues()
        End Sub

        Private Sub Write(r As Integer, c As Integer, d As CellData)
            If r < 0 OrElse c < 0 OrElse r >= MaxRows OrElse c >= MaxCols Then Return
            Dim row = m_Sheet.GetRow(r)
            If d Is Nothing OrElse Not d.HasData Then
                If row IsNot Nothing Then
                    Dim old = row.GetCell(c)
                    If old IsNot Nothing Then row.RemoveCell(old)
                End If
                Return
            End If
            If row Is Nothing Then row = m_Sheet.CreateRow(r)
            Dim cell = row.GetCell(c)
            If cell Is Nothing Then cell = row.CreateCell(c)
            If Not String.IsNullOrEmpty(d.Formula) Then
                Try
                    cell.SetCellFormula(d.Formula)
                Catch
                    cell.SetCellErrorValue(CByte(&H1D))
                End Try
                Return
            End If
            Dim v = d.Value
            If TypeOf v Is Double Then
                cell.SetCellValue(CDbl(v))
            ElseIf TypeOf v Is Boolean Then
                cell.SetCellValue(CBool(v))
            ElseIf TypeOf v Is Date Then
                cell.SetCellValue(CDate(v).ToOADate)
            ElseIf TypeOf v Is CalcError Then
                cell.SetCellErrorValue(ErrorCode(DirectCast(v, CalcError)))
            Else
                cell.SetCellValue(Convert.ToString(v, CultureInfo.CurrentCulture))
            End If
        End Sub

        ''' <summary>Throws ParseException when the formula text can't be parsed.</summary>
        Public Sub Check(formula As String)
            Try
                SyncLock s_ParseBook
                    FormulaParser.Parse(formula, s_ParseBook, FormulaType.Cell, 0)
                End SyncLock
            Catch ex As Exception
                Throw New Model.ParseException(ex.Message, ex)
            End Try
        End Sub

        ''' <summary>The value of the formula cell (r, c): Double, String, Boolean or a CalcError.</summary>
        Public Function Evaluate(r As Integer, c As Integer) As Object
            If r >= MaxRows OrElse c >= MaxCols Then Return CalcError.Reference
            If m_Book Is Nothing Then Build()
            Dim row = m_Sheet.GetRow(r)
            Dim cell = If(row Is Nothing, Nothing, row.GetCell(c))
            If cell Is Nothing Then Return Nothing
            Dim cv As NPOI.SS.UserModel.CellValue
            Try
                cv = m_Eval.Evaluate(cell)
            Catch ex As Exception
                Return If(TypeOf ex Is NotImplementedException OrElse TypeOf ex.InnerException Is NotImplementedException, CalcError.Name, CalcError.Value)
            End Try
            If cv Is Nothing Then Return Nothing
            Select Case cv.CellType
                Case NCellType.Numeric : Return cv.NumberValue
                Case NCellType.String : Return cv.StringValue
                Case NCellType.Boolean : Return cv.BooleanValue
                Case NCellType.Error : Return ErrorOf(cv.ErrorValue)
                Case NCellType.Blank : Return 0.0
            End Select
            Return Nothing
        End Function

        Friend Shared Function ErrorOf(code As Integer) As CalcError
            Select Case code
                Case &H0 : Return CalcError.Null
                Case &H7 : Return CalcError.DivideByZero
                Case &HF : Return CalcError.Value
                Case &H17 : Return CalcError.Reference
                Case &H1D : Return CalcError.Name
                Case &H24 : Return CalcError.Number
                Case Else : Return CalcError.NotAvailable
            End Select
        End Function
        Friend Shared Function ErrorCode(e As CalcError) As Byte
            If e Is CalcError.Null Then Return &H0
            If e Is CalcError.DivideByZero Then Return &H7
            If e Is CalcError.Value Then Return &HF
            If e Is CalcError.Reference Then Return &H17
            If e Is CalcError.Name Then Return &H1D
            If e Is CalcError.Number Then Return &H24
            Return &H2A
        End Function

        Private Shared ReadOnly s_Ref As New Regex("(?<![A-Za-z0-9_.!$])(\$?)([A-Za-z]{1,3})(\$?)([0-9]+)(?![A-Za-z0-9_(!])", RegexOptions.Compiled)
        ''' <summary>Moves the relative A1 references of a formula by dr rows and dc columns.</summary>
        Friend Shared Function ShiftFormula(formula As String, dr As Integer, dc As Integer) As String
            If String.IsNullOrEmpty(formula) OrElse (dr = 0 AndAlso dc = 0) Then Return formula
            Dim parts = formula.Split(""""c)
            For i = 0 To parts.Length - 1 Step 2
                parts(i) = s_Ref.Replace(parts(i), Function(m)
                                                       Dim col = ColumnIndex(m.Groups(2).Value)
                                                       Dim row = Integer.Parse(m.Groups(4).Value)
                                                       If m.Groups(1).Value = "" Then col += dc
                                                       If m.Groups(3).Value = "" Then row += dr
                                                       If col < 0 OrElse row < 1 Then Return "#REF!"
                                                       Return m.Groups(1).Value & SheetView.ColumnLetters(col) & m.Groups(3).Value & row
                                                   End Function)
            Next
            Return String.Join("""", parts)
        End Function
        ''' <summary>References at or after index at (0-based row or column) move by delta; those in a
        ''' removed block become #REF!.</summary>
        Friend Shared Function MoveReferences(formula As String, byRow As Boolean, at As Integer, delta As Integer) As String
            Dim parts = formula.Split(""""c)
            For i = 0 To parts.Length - 1 Step 2
                parts(i) = s_Ref.Replace(parts(i), Function(m)
                                                       Dim col = ColumnIndex(m.Groups(2).Value)
                                                       Dim row = Integer.Parse(m.Groups(4).Value) - 1
                                                       Dim idx = If(byRow, row, col)
                                                       If idx >= at Then
                                                           If delta < 0 AndAlso idx < at - delta Then Return "#REF!"
                                                           idx += delta
                                                       End If
                                                       If byRow Then row = idx Else col = idx
                                                       Return m.Groups(1).Value & SheetView.ColumnLetters(col) & m.Groups(3).Value & (row + 1)
                                                   End Function)
            Next
            Return String.Join("""", parts)
        End Function
        Friend Shared Function ColumnIndex(letters As String) As Integer
            Dim n = 0
            For Each ch In letters.ToUpperInvariant
                n = n * 26 + (AscW(ch) - 64)
            Next
            Return n - 1
        End Function

#Region "Functions registered with NPOI"
        Private Class EvalError
            Inherits Exception
            Public ReadOnly Err As ErrorEval
            Public Sub New(e As ErrorEval)
                Err = e
            End Sub
        End Class

        ''' <summary>The numbers of one argument, Excel-style: in references, text, logicals and blanks
        ''' are skipped; given directly, logicals count and numeric text is read.</summary>
        Private Shared Sub Collect(arg As ValueEval, list As List(Of Double))
            If TypeOf arg Is TwoDEval Then
                Dim a = DirectCast(arg, TwoDEval)
                For r = 0 To a.Height - 1
                    For c = 0 To a.Width - 1
                        Dim v = a.GetValue(r, c)
                        If TypeOf v Is NumberEval Then
                            list.Add(DirectCast(v, NumberEval).NumberValue)
                        ElseIf TypeOf v Is ErrorEval Then
                            Throw New EvalError(DirectCast(v, ErrorEval))
                        End If
                    Next
                Next
            ElseIf TypeOf arg Is RefEval Then
                Dim re = DirectCast(arg, RefEval)
                Dim v = re.GetInnerValueEval(re.FirstSheetIndex)
                If TypeOf v Is NumberEval Then
                    list.Add(DirectCast(v, NumberEval).NumberValue)
                ElseIf TypeOf v Is ErrorEval Then
                    Throw New EvalError(DirectCast(v, ErrorEval))
                End If
            ElseIf TypeOf arg Is NumberEval Then
                list.Add(DirectCast(arg, NumberEval).NumberValue)
            ElseIf TypeOf arg Is BoolEval Then
                list.Add(If(DirectCast(arg, BoolEval).BooleanValue, 1.0, 0.0))
            ElseIf TypeOf arg Is StringEval Then
                Dim d As Double
                If Not Double.TryParse(DirectCast(arg, StringEval).StringValue, NumberStyles.Float, CultureInfo.InvariantCulture, d) Then Throw New EvalError(ErrorEval.VALUE_INVALID)
                list.Add(d)
            ElseIf TypeOf arg Is ErrorEval Then
                Throw New EvalError(DirectCast(arg, ErrorEval))
            End If
        End Sub

        ''' <summary>Each position of an argument, Nothing where it holds no number (for paired data).</summary>
        Private Shared Function Positions(arg As ValueEval) As List(Of Double?)
            Dim list As New List(Of Double?)
            Dim one = Sub(v As ValueEval)
                          If TypeOf v Is NumberEval Then
                              list.Add(DirectCast(v, NumberEval).NumberValue)
                          ElseIf TypeOf v Is ErrorEval Then
                              Throw New EvalError(DirectCast(v, ErrorEval))
                          Else
                              list.Add(Nothing)
                          End If
                      End Sub
            If TypeOf arg Is TwoDEval Then
                Dim a = DirectCast(arg, TwoDEval)
                For r = 0 To a.Height - 1
                    For c = 0 To a.Width - 1 : one(a.GetValue(r, c)) : Next
                Next
            ElseIf TypeOf arg Is RefEval Then
                Dim re = DirectCast(arg, RefEval)
                one(re.GetInnerValueEval(re.FirstSheetIndex))
            Else
                one(arg)
            End If
            Return list
        End Function

        Private Class StatFunction
            Implements NFunction
            Private ReadOnly m_F As Func(Of List(Of Double), ValueEval)
            Public Sub New(f As Func(Of List(Of Double), ValueEval))
                m_F = f
            End Sub
            Public Function Evaluate(args() As ValueEval, srcRowIndex As Integer, srcColumnIndex As Integer) As ValueEval Implements NFunction.Evaluate
                Try
                    Dim list As New List(Of Double)
                    For Each a In args : Collect(a, list) : Next
                    Return m_F(list)
                Catch ex As EvalError
                    Return ex.Err
                End Try
            End Function
        End Class

        Private Class PairFunction
            Implements NFunction
            Private ReadOnly m_F As Func(Of List(Of Double), List(Of Double), ValueEval)
            Public Sub New(f As Func(Of List(Of Double), List(Of Double), ValueEval))
                m_F = f
            End Sub
            Public Function Evaluate(args() As ValueEval, srcRowIndex As Integer, srcColumnIndex As Integer) As ValueEval Implements NFunction.Evaluate
                If args.Length <> 2 Then Return ErrorEval.VALUE_INVALID
                Try
                    Dim a = Positions(args(0)), b = Positions(args(1))
                    If a.Count <> b.Count Then Return ErrorEval.NA
                    Dim x As New List(Of Double), y As New List(Of Double)
                    For i = 0 To a.Count - 1
                        If a(i).HasValue AndAlso b(i).HasValue Then x.Add(a(i).Value) : y.Add(b(i).Value)
                    Next
                    Return m_F(x, y)
                Catch ex As EvalError
                    Return ex.Err
                End Try
            End Function
        End Class

        Private Class QuartileFunction
            Implements NFunction
            Public Function Evaluate(args() As ValueEval, srcRowIndex As Integer, srcColumnIndex As Integer) As ValueEval Implements NFunction.Evaluate
                If args.Length <> 2 Then Return ErrorEval.VALUE_INVALID
                Try
                    Dim list As New List(Of Double)
                    Collect(args(0), list)
                    Dim q As Double
                    Try
                        q = OperandResolver.CoerceValueToDouble(OperandResolver.GetSingleValue(args(1), srcRowIndex, srcColumnIndex))
                    Catch ex As EvaluationException
                        Return ex.GetErrorEval
                    End Try
                    Dim k = Math.Truncate(q)
                    If list.Count = 0 OrElse k < 0 OrElse k > 4 Then Return ErrorEval.NUM_ERROR
                    list.Sort()
                    Dim pos = (list.Count - 1) * k / 4
                    Dim lo = CInt(Math.Floor(pos))
                    Dim hi = Math.Min(lo + 1, list.Count - 1)
                    Return New NumberEval(list(lo) + (pos - lo) * (list(hi) - list(lo)))
                Catch ex As EvalError
                    Return ex.Err
                End Try
            End Function
        End Class

        Private Shared Function Mean(x As List(Of Double)) As Double
            Return x.Sum / x.Count
        End Function
        Private Shared Function StdevP(x As List(Of Double)) As ValueEval
            If x.Count = 0 Then Return ErrorEval.DIV_ZERO
            Dim m = Mean(x)
            Return New NumberEval(Math.Sqrt(x.Sum(Function(v) (v - m) ^ 2) / x.Count))
        End Function
        Private Shared Function Skew(x As List(Of Double)) As ValueEval
            Dim n = x.Count
            If n < 3 Then Return ErrorEval.DIV_ZERO
            Dim m = Mean(x)
            Dim s = Math.Sqrt(x.Sum(Function(v) (v - m) ^ 2) / (n - 1))
            If s = 0 Then Return ErrorEval.DIV_ZERO
            Return New NumberEval(n / ((n - 1.0) * (n - 2.0)) * x.Sum(Function(v) ((v - m) / s) ^ 3))
        End Function
        Private Shared Function Kurt(x As List(Of Double)) As ValueEval
            Dim n As Double = x.Count
            If n < 4 Then Return ErrorEval.DIV_ZERO
            Dim m = Mean(x)
            Dim s = Math.Sqrt(x.Sum(Function(v) (v - m) ^ 2) / (n - 1))
            If s = 0 Then Return ErrorEval.DIV_ZERO
            Dim sum4 = x.Sum(Function(v) ((v - m) / s) ^ 4)
            Return New NumberEval(n * (n + 1) / ((n - 1) * (n - 2) * (n - 3)) * sum4 - 3 * (n - 1) ^ 2 / ((n - 2) * (n - 3)))
        End Function
        Private Shared Function HarMean(x As List(Of Double)) As ValueEval
            If x.Count = 0 OrElse x.Any(Function(v) v <= 0) Then Return ErrorEval.NUM_ERROR
            Return New NumberEval(x.Count / x.Sum(Function(v) 1 / v))
        End Function
        Private Shared Function GeoMean(x As List(Of Double)) As ValueEval
            If x.Count = 0 OrElse x.Any(Function(v) v <= 0) Then Return ErrorEval.NUM_ERROR
            Return New NumberEval(Math.Exp(x.Sum(Function(v) Math.Log(v)) / x.Count))
        End Function
        Private Shared Function Pearson(x As List(Of Double), y As List(Of Double)) As ValueEval
            If x.Count = 0 Then Return ErrorEval.DIV_ZERO
            Dim mx = Mean(x), my = Mean(y)
            Dim sxy = 0.0, sxx = 0.0, syy = 0.0
            For i = 0 To x.Count - 1
                sxy += (x(i) - mx) * (y(i) - my) : sxx += (x(i) - mx) ^ 2 : syy += (y(i) - my) ^ 2
            Next
            If sxx = 0 OrElse syy = 0 Then Return ErrorEval.DIV_ZERO
            Return New NumberEval(sxy / Math.Sqrt(sxx * syy))
        End Function
        Private Shared Function Covar(x As List(Of Double), y As List(Of Double)) As ValueEval
            If x.Count = 0 Then Return ErrorEval.DIV_ZERO
            Dim mx = Mean(x), my = Mean(y)
            Dim sxy = 0.0
            For i = 0 To x.Count - 1 : sxy += (x(i) - mx) * (y(i) - my) : Next
            Return New NumberEval(sxy / x.Count)
        End Function
#End Region
    End Class
End Namespace
