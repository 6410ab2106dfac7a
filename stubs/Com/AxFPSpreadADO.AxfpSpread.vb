' Stands in for AxFPSpreadADO.AxfpSpread, the Windows Forms wrapper of the old Spread ActiveX
' control (FarPoint Spread, fpSpreadADO), as far as the data-book converter (frmConvertDataSheet)
' reads an old sheet: the cell grid, the cell pointer (Row, Col, Row2, Col2, BlockMode), Clip and
' ClipValue, and the cell settings (CellType and the Type* formats) of each column.
' The old control's own file format is not to be had. LoadFromFile reads instead a tab-separated
' text file of the old sheet:
'   - a line starting with "#" gives one setting for each column: "#Name<TAB>col 1<TAB>col 2...",
'     e.g. "#CellType<TAB>CellTypeNumber<TAB>CellTypeEdit", "#TypeNumberDecPlaces<TAB>2";
'     constants by name or by number (FPSpreadADO.vb); TypeComboBoxList items are separated by "|";
'     dates are MMDDYYYY, times HHMMSS, as the old control keeps them;
'   - the first other line holds the column headers (row 0), the lines after it the rows 1, 2...
' A column without "#CellType" is CellTypeFloat when all its cells are numbers, else CellTypeEdit.
' Settings not given take the control's usual defaults (two decimals, the culture's separators).
Imports System.Globalization
Imports FPSpreadADO

Namespace AxFPSpreadADO

    ''' <summary>
    ''' Inherits Control rather than AxHost, so no ActiveX control is created or hosted; the grid
    ''' and every setting live only in the lists below.
    ''' </summary>
    Public Class AxfpSpread
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        Private m_Cells As New List(Of List(Of String))   ' m_Cells(row)(col - 1), row 0 = headers
        Private m_Settings As New List(Of Dictionary(Of String, String))  ' per column, col - 1
        Private m_Loaded As New List(Of Dictionary(Of String, String))    ' the same, as the file gave them
        Private m_Col As Integer = 1
        Private m_Row As Integer = 1

        ''' <summary>
        ''' Only stored: nothing is read from or applied by it, unlike AxHost, where setting
        ''' OcxState restores the saved state into the control.
        ''' </summary>
        <System.ComponentModel.Browsable(False)> Public Property OcxState() As AxHost.State
        ''' <summary>
        ''' Only stored: setting it binds nothing and fills no cells, unlike the real control, which
        ''' loads the rows of its bound data source into the grid.
        ''' </summary>
        Public Property DataSource() As Object
        Public Property BlockMode() As Boolean
        Public Property Col2() As Integer = 1
        Public Property Row2() As Integer = 1
        ''' <summary>
        ''' Setting MaxCols or MaxRows only stores the number and leaves m_Cells as it is, unlike
        ''' the real control, where they resize the sheet; DataColCnt still scans columns up to
        ''' MaxCols.
        ''' </summary>
        Public Property MaxCols() As Integer
        Public Property MaxRows() As Integer

        Public Property Col() As Integer
            Get
                Return m_Col
            End Get
            Set(ByVal Value As Integer)
                m_Col = Value
            End Set
        End Property

        Public Property Row() As Integer
            Get
                Return m_Row
            End Get
            Set(ByVal Value As Integer)
                m_Row = Value
            End Set
        End Property

        ''' <summary>Reads a tab-separated text file of the old sheet (see the top of this file); False when it cannot.</summary>
        Public Function LoadFromFile(ByVal FileName As String) As Boolean
            Try
                Dim cells As New List(Of List(Of String))
                Dim settings As New Dictionary(Of String, String())(StringComparer.OrdinalIgnoreCase)
                For Each line As String In IO.File.ReadAllLines(FileName)
                    If line.StartsWith("#") Then
                        Dim parts As String() = line.Substring(1).Split(ControlChars.Tab)
                        settings(parts(0).Trim()) = parts.Skip(1).ToArray()
                    ElseIf line <> "" OrElse cells.Count = 0 Then
                        cells.Add(line.Split(ControlChars.Tab).ToList())
                    End If
                Next
                If cells.Count = 0 Then Return False
                Dim columns As Integer = cells.Max(Function(r) r.Count)
                m_Cells = cells
                m_Settings = New List(Of Dictionary(Of String, String))
                m_Loaded = New List(Of Dictionary(Of String, String))
                For c As Integer = 0 To columns - 1
                    Dim col As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
                    For Each s As KeyValuePair(Of String, String()) In settings
                        If c < s.Value.Length AndAlso s.Value(c) <> "" Then col(s.Key) = s.Value(c)
                    Next
                    If Not col.ContainsKey("CellType") Then
                        Dim c1 As Integer = c
                        Dim numeric As Boolean = cells.Skip(1).All(Function(r) c1 >= r.Count OrElse r(c1) = "" OrElse IsNumeric(r(c1)))
                        col("CellType") = If(numeric, "CellTypeFloat", "CellTypeEdit")
                    End If
                    m_Settings.Add(col)
                    m_Loaded.Add(New Dictionary(Of String, String)(col, StringComparer.OrdinalIgnoreCase))
                Next
                MaxCols = columns
                MaxRows = cells.Count - 1
                m_Col = 1 : m_Row = 1 : Col2 = 1 : Row2 = 1 : BlockMode = False
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        ''' <summary>The last column holding data.</summary>
        Public ReadOnly Property DataColCnt() As Integer
            Get
                For c As Integer = MaxCols To 1 Step -1
                    For r As Integer = 1 To m_Cells.Count - 1
                        If Cell(r, c) <> "" Then Return c
                    Next
                Next
                Return 0
            End Get
        End Property

        ''' <summary>The last row holding data.</summary>
        Public ReadOnly Property DataRowCnt() As Integer
            Get
                For r As Integer = m_Cells.Count - 1 To 1 Step -1
                    If m_Cells(r).Any(Function(x) x <> "") Then Return r
                Next
                Return 0
            End Get
        End Property

        Private Function Cell(ByVal r As Integer, ByVal c As Integer) As String
            If r < 0 OrElse r >= m_Cells.Count OrElse c < 1 OrElse c > m_Cells(r).Count Then Return ""
            Return m_Cells(r)(c - 1)
        End Function

        ''' <summary>The text of the cell at Row, Col (row 0: the column header).</summary>
        Public Overrides Property Text() As String
            Get
                Return Cell(m_Row, m_Col)
            End Get
            Set(ByVal Value As String)
                If m_Row < 0 OrElse m_Col < 1 Then Return
                While m_Cells.Count <= m_Row : m_Cells.Add(New List(Of String)) : End While
                While m_Cells(m_Row).Count < m_Col : m_Cells(m_Row).Add("") : End While
                m_Cells(m_Row)(m_Col - 1) = Value
            End Set
        End Property

        ''' <summary>The block Col, Row to Col2, Row2 as text: cells split by tabs, rows by line breaks.</summary>
        Public ReadOnly Property Clip() As String
            Get
                Return ClipOf(False)
            End Get
        End Property

        ''' <summary>As Clip, with currency, number and percent cells as plain numbers (invariant culture).</summary>
        Public ReadOnly Property ClipValue() As String
            Get
                Return ClipOf(True)
            End Get
        End Property

        Private Function ClipOf(ByVal values As Boolean) As String
            Dim rows As New List(Of String)
            For r As Integer = Math.Max(0, Math.Min(m_Row, Row2)) To Math.Max(m_Row, Row2)
                Dim fields As New List(Of String)
                For c As Integer = Math.Max(1, Math.Min(m_Col, Col2)) To Math.Max(m_Col, Col2)
                    fields.Add(If(values AndAlso r > 0, PlainValue(c, Cell(r, c)), Cell(r, c)))
                Next
                rows.Add(String.Join(vbTab, fields.ToArray()))
            Next
            Return String.Join(vbCrLf, rows.ToArray())
        End Function

        ' The number a formatted currency, number or percent cell shows, read with the settings the
        ' file gave (the converter clears the decimal character before it asks for the values).
        Private Function PlainValue(ByVal c As Integer, ByVal text As String) As String
            Dim loaded As Dictionary(Of String, String) = If(c >= 1 AndAlso c <= m_Loaded.Count, m_Loaded(c - 1), New Dictionary(Of String, String))
            Dim get1 = Function(name As String, defaultValue As String) If(loaded.ContainsKey(name) AndAlso loaded(name) <> "", loaded(name), defaultValue)
            Dim prefix As String
            Select Case ParseConstant(get1("CellType", ""), CellTypeConstants.CellTypeEdit)
                Case CellTypeConstants.CellTypeCurrency : prefix = "TypeCurrency"
                Case CellTypeConstants.CellTypeNumber : prefix = "TypeNumber"
                Case CellTypeConstants.CellTypePercent : prefix = "TypePercent"
                Case Else : Return text
            End Select
            Dim nf As NumberFormatInfo = NumberFormatInfo.CurrentInfo
            Dim t As String = text.Trim()
            Dim negative As Boolean = t.StartsWith("(") AndAlso t.EndsWith(")") OrElse t.Contains("-")
            t = t.Replace(get1("TypeCurrencySymbol", nf.CurrencySymbol), "")
            t = t.Replace(get1(prefix & "Separator", nf.NumberGroupSeparator), "")
            t = t.Replace(get1(prefix & "Decimal", nf.NumberDecimalSeparator), ".")
            t = New String(t.Where(Function(ch) Char.IsDigit(ch) OrElse ch = "."c).ToArray())
            Dim d As Double
            If t = "" OrElse Not Double.TryParse(t, NumberStyles.Float, CultureInfo.InvariantCulture, d) Then Return text
            If prefix = "TypePercent" AndAlso text.Contains("%") Then d /= 100
            Return (If(negative, -d, d)).ToString("R", CultureInfo.InvariantCulture)
        End Function

#Region "Cell settings (per column)"
        Private Function SettingOf(ByVal c As Integer, ByVal name As String, ByVal defaultValue As String) As String
            Dim value As String = Nothing
            If c >= 1 AndAlso c <= m_Settings.Count AndAlso m_Settings(c - 1).TryGetValue(name, value) Then Return value
            Return defaultValue
        End Function

        Private Function Setting(ByVal name As String, ByVal defaultValue As String) As String
            Return SettingOf(m_Col, name, defaultValue)
        End Function

        ' Sets a setting of the current column, or of columns Col to Col2 in block mode.
        Private Sub PutSetting(ByVal name As String, ByVal value As String)
            Dim first As Integer = m_Col, last As Integer = m_Col
            If BlockMode Then
                first = If(m_Col < 0 OrElse Col2 < 0, 1, Math.Min(m_Col, Col2))
                last = If(m_Col < 0 OrElse Col2 < 0, MaxCols, Math.Max(m_Col, Col2))
            End If
            For c As Integer = Math.Max(1, first) To last
                While m_Settings.Count < c : m_Settings.Add(New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)) : End While
                m_Settings(c - 1)(name) = value
            Next
        End Sub

        Private Function Number(ByVal name As String, ByVal defaultValue As Double) As Double
            Return Double.Parse(Setting(name, defaultValue.ToString("R", CultureInfo.InvariantCulture)), CultureInfo.InvariantCulture)
        End Function

        Private Function Flag(ByVal name As String, ByVal defaultValue As Boolean) As Boolean
            Dim s As String = Setting(name, If(defaultValue, "True", "False"))
            Return s = "1" OrElse s.Equals("True", StringComparison.OrdinalIgnoreCase)
        End Function

        Private Function Constant(Of T As Structure)(ByVal name As String, ByVal defaultValue As T) As T
            Return ParseConstant(Setting(name, ""), defaultValue)
        End Function

        ' A constant given by name or number.
        Private Shared Function ParseConstant(Of T As Structure)(ByVal text As String, ByVal defaultValue As T) As T
            If text = "" Then Return defaultValue
            Return DirectCast([Enum].Parse(GetType(T), text.Trim(), True), T)
        End Function

        Private Function IsNumberColumn() As Boolean
            Dim t As CellTypeConstants = CellType
            Return t <> CellTypeConstants.CellTypeEdit AndAlso t <> CellTypeConstants.CellTypeComboBox
        End Function

        ''' <summary>
        ''' Read-only here, and settings are kept per column, unlike the real control, where
        ''' CellType and the Type* formats can be set for single cells or blocks. The only setters
        ''' here are the three *Decimal ones.
        ''' </summary>
        Public ReadOnly Property CellType() As CellTypeConstants
            Get
                Return Constant("CellType", CellTypeConstants.CellTypeEdit)
            End Get
        End Property

        Public ReadOnly Property TypeHAlign() As TypeHAlignConstants
            Get
                Return Constant("TypeHAlign", If(IsNumberColumn(), TypeHAlignConstants.TypeHAlignRight, TypeHAlignConstants.TypeHAlignLeft))
            End Get
        End Property

        Public ReadOnly Property TypeVAlign() As TypeVAlignConstants
            Get
                Return Constant("TypeVAlign", TypeVAlignConstants.TypeVAlignTop)
            End Get
        End Property

        Public ReadOnly Property TypeComboBoxCount() As Integer
            Get
                Dim list As String = Setting("TypeComboBoxList", "")
                Return If(list = "", 0, list.Split("|"c).Length)
            End Get
        End Property

        Public Property TypeComboBoxIndex() As Integer

        Public ReadOnly Property TypeComboBoxString() As String
            Get
                Dim items As String() = Setting("TypeComboBoxList", "").Split("|"c)
                Return If(TypeComboBoxIndex >= 0 AndAlso TypeComboBoxIndex < items.Length, items(TypeComboBoxIndex), "")
            End Get
        End Property

        Public Property TypeCurrencyDecimal() As String
            Get
                Return Setting("TypeCurrencyDecimal", NumberFormatInfo.CurrentInfo.CurrencyDecimalSeparator)
            End Get
            Set(ByVal Value As String)
                PutSetting("TypeCurrencyDecimal", Value)
            End Set
        End Property

        Public ReadOnly Property TypeCurrencyDecPlaces() As Integer
            Get
                Return CInt(Number("TypeCurrencyDecPlaces", 2))
            End Get
        End Property

        Public ReadOnly Property TypeCurrencyMax() As Double
            Get
                Return Number("TypeCurrencyMax", 99999999999.99)
            End Get
        End Property

        Public ReadOnly Property TypeCurrencyMin() As Double
            Get
                Return Number("TypeCurrencyMin", -99999999999.99)
            End Get
        End Property

        Public ReadOnly Property TypeCurrencySeparator() As String
            Get
                Return Setting("TypeCurrencySeparator", NumberFormatInfo.CurrentInfo.CurrencyGroupSeparator)
            End Get
        End Property

        Public ReadOnly Property TypeCurrencyShowSep() As Boolean
            Get
                Return Flag("TypeCurrencyShowSep", False)
            End Get
        End Property

        Public ReadOnly Property TypeCurrencyShowSymbol() As Boolean
            Get
                Return Flag("TypeCurrencyShowSymbol", True)
            End Get
        End Property

        Public ReadOnly Property TypeCurrencySymbol() As String
            Get
                Return Setting("TypeCurrencySymbol", NumberFormatInfo.CurrentInfo.CurrencySymbol)
            End Get
        End Property

        ''' <summary>MMDDYYYY.</summary>
        Public ReadOnly Property TypeDateMax() As String
            Get
                Return Setting("TypeDateMax", "12312099")
            End Get
        End Property

        Public ReadOnly Property TypeDateMin() As String
            Get
                Return Setting("TypeDateMin", "01011900")
            End Get
        End Property

        ''' <summary>HHMMSS.</summary>
        Public ReadOnly Property TypeTimeMax() As String
            Get
                Return Setting("TypeTimeMax", "235959")
            End Get
        End Property

        Public ReadOnly Property TypeTimeMin() As String
            Get
                Return Setting("TypeTimeMin", "000000")
            End Get
        End Property

        Public ReadOnly Property TypeTimeSeconds() As Boolean
            Get
                Return Flag("TypeTimeSeconds", True)
            End Get
        End Property

        Public ReadOnly Property TypeEditCharCase() As TypeEditCharCaseConstants
            Get
                Return Constant("TypeEditCharCase", TypeEditCharCaseConstants.TypeEditCharCaseNoChange)
            End Get
        End Property

        Public ReadOnly Property TypeEditCharSet() As TypeEditCharSetConstants
            Get
                Return Constant("TypeEditCharSet", TypeEditCharSetConstants.TypeEditCharSetASCII)
            End Get
        End Property

        Public ReadOnly Property TypeEditLen() As Integer
            Get
                Return CInt(Number("TypeEditLen", 255))
            End Get
        End Property

        Public ReadOnly Property TypeEditMultiLine() As Boolean
            Get
                Return Flag("TypeEditMultiLine", False)
            End Get
        End Property

        Public Property TypeNumberDecimal() As String
            Get
                Return Setting("TypeNumberDecimal", NumberFormatInfo.CurrentInfo.NumberDecimalSeparator)
            End Get
            Set(ByVal Value As String)
                PutSetting("TypeNumberDecimal", Value)
            End Set
        End Property

        Public ReadOnly Property TypeNumberDecPlaces() As Integer
            Get
                Return CInt(Number("TypeNumberDecPlaces", 2))
            End Get
        End Property

        Public ReadOnly Property TypeNumberLeadingZero() As TypeLeadingZeroConstants
            Get
                Return Constant("TypeNumberLeadingZero", TypeLeadingZeroConstants.TypeLeadingZeroYes)
            End Get
        End Property

        Public ReadOnly Property TypeNumberMax() As Double
            Get
                Return Number("TypeNumberMax", 99999999999.99)
            End Get
        End Property

        Public ReadOnly Property TypeNumberMin() As Double
            Get
                Return Number("TypeNumberMin", -99999999999.99)
            End Get
        End Property

        Public ReadOnly Property TypeNumberNegStyle() As TypeNumberNegStyleConstants
            Get
                Return Constant("TypeNumberNegStyle", TypeNumberNegStyleConstants.TypeNumberNegStyleSigned)
            End Get
        End Property

        Public ReadOnly Property TypeNumberSeparator() As String
            Get
                Return Setting("TypeNumberSeparator", NumberFormatInfo.CurrentInfo.NumberGroupSeparator)
            End Get
        End Property

        Public ReadOnly Property TypeNumberShowSep() As Boolean
            Get
                Return Flag("TypeNumberShowSep", False)
            End Get
        End Property

        Public Property TypePercentDecimal() As String
            Get
                Return Setting("TypePercentDecimal", NumberFormatInfo.CurrentInfo.PercentDecimalSeparator)
            End Get
            Set(ByVal Value As String)
                PutSetting("TypePercentDecimal", Value)
            End Set
        End Property

        Public ReadOnly Property TypePercentDecPlaces() As Integer
            Get
                Return CInt(Number("TypePercentDecPlaces", 2))
            End Get
        End Property

        Public ReadOnly Property TypePercentLeadingZero() As TypeLeadingZeroConstants
            Get
                Return Constant("TypePercentLeadingZero", TypeLeadingZeroConstants.TypeLeadingZeroYes)
            End Get
        End Property

        Public ReadOnly Property TypePercentMax() As Double
            Get
                Return Number("TypePercentMax", 99999999999.99)
            End Get
        End Property

        Public ReadOnly Property TypePercentMin() As Double
            Get
                Return Number("TypePercentMin", -99999999999.99)
            End Get
        End Property

        Public ReadOnly Property TypePercentNegStyle() As TypePercentNegStyleConstants
            Get
                Return Constant("TypePercentNegStyle", TypePercentNegStyleConstants.TypePercentNegStyleLeadingSign)
            End Get
        End Property
#End Region

        ''' <summary>
        ''' BeginInit and EndInit do nothing here, unlike AxHost, which uses them to apply
        ''' design-time state such as OcxState.
        ''' </summary>
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
