' Stands in for FarPoint Spread's cell types (FarPoint.Win.Spread.CellType): they keep the settings the
' program's property grids set and read, and turn values into display text and typed text into values.
Imports System.Globalization
Imports FarPoint.Win
Imports FarPoint.Win.SuperEdit

Namespace FarPoint.Win.Spread.CellType
    ''' <summary>A cell type.</summary>
    Public Interface ICellType
        Function Format(value As Object) As String
        Function Parse(text As String) As Object
    End Interface

    ''' <summary>Shared part of every cell type: cloning, formatting and parsing.</summary>
    <Serializable>
    Public MustInherit Class BaseCellType
        Implements ICellType, ICloneable
        Public Overridable Function Clone() As Object Implements ICloneable.Clone
            Dim c = DirectCast(MemberwiseClone(), BaseCellType)
            For Each p In c.GetType.GetProperties
                If p.CanRead AndAlso p.CanWrite AndAlso p.PropertyType.IsArray AndAlso p.GetIndexParameters.Length = 0 Then
                    Dim a = TryCast(p.GetValue(c, Nothing), Array)
                    If a IsNot Nothing Then p.SetValue(c, a.Clone, Nothing)
                End If
            Next
            Return c
        End Function
        ''' <summary>The text shown for a value.</summary>
        Public Overridable Function Format(value As Object) As String Implements ICellType.Format
            Return FormatGeneral(value)
        End Function
        ''' <summary>The value stored for typed text.</summary>
        Public Overridable Function Parse(text As String) As Object Implements ICellType.Parse
            Return ParseGeneral(text)
        End Function
        Public Overrides Function ToString() As String
            Return Me.GetType.Name
        End Function

        Friend Shared Function FormatGeneral(value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            If TypeOf value Is Double Then Return CDbl(value).ToString(CultureInfo.CurrentCulture)
            If TypeOf value Is Date Then
                Dim d = CDate(value)
                Return If(d.TimeOfDay = TimeSpan.Zero, d.ToShortDateString, d.ToString)
            End If
            Return Convert.ToString(value, CultureInfo.CurrentCulture)
        End Function
        ''' <summary>Numbers become Double, TRUE/FALSE Boolean, "" Nothing, other text stays text.</summary>
        Friend Shared Function ParseGeneral(text As String) As Object
            If text Is Nothing OrElse text.Length = 0 Then Return Nothing
            Dim d As Double
            If Double.TryParse(text, NumberStyles.Float, CultureInfo.CurrentCulture, d) Then Return d
            If Double.TryParse(text, NumberStyles.Float, CultureInfo.InvariantCulture, d) AndAlso text.IndexOf(","c) < 0 Then Return d
            If String.Equals(text, "TRUE", StringComparison.OrdinalIgnoreCase) Then Return True
            If String.Equals(text, "FALSE", StringComparison.OrdinalIgnoreCase) Then Return False
            Dim err = CalcEngine.CalcError.Parse(text)
            If err IsNot Nothing Then Return err
            Return text
        End Function
        Friend Shared Function ToNumber(value As Object, ByRef d As Double) As Boolean
            If value Is Nothing Then Return False
            If TypeOf value Is String Then Return Double.TryParse(CStr(value), NumberStyles.Any, CultureInfo.CurrentCulture, d)
            If TypeOf value Is Boolean OrElse TypeOf value Is CalcEngine.CalcError Then Return False
            If TypeOf value Is Date Then d = CDate(value).ToOADate : Return True
            Try
                d = Convert.ToDouble(value, CultureInfo.CurrentCulture) : Return True
            Catch
                Return False
            End Try
        End Function
        Friend Shared Function NumberText(d As Double, places As Integer, separator As Boolean, decSep As String, groupSep As String) As String
            Dim nfi = DirectCast(CultureInfo.CurrentCulture.NumberFormat.Clone, NumberFormatInfo)
            If Not String.IsNullOrEmpty(decSep) Then nfi.NumberDecimalSeparator = decSep
            If Not String.IsNullOrEmpty(groupSep) Then nfi.NumberGroupSeparator = groupSep
            Return d.ToString(If(separator, "N", "F") & Math.Max(0, Math.Min(15, places)), nfi)
        End Function
    End Class

    ''' <summary>Settings shared by the edit-box cell types.</summary>
    <Serializable>
    Public MustInherit Class EditBaseCellType
        Inherits BaseCellType
        Public Property AcceptsArrowKeys As AcceptsArrowKeys = SuperEdit.AcceptsArrowKeys.None
        Public Property BackgroundImage As Picture
        Public Property StringTrim As StringTrimming = StringTrimming.None
        Public Property TextOrientation As TextOrientation = Win.TextOrientation.TextHorizontal
        Public Property WordWrap As Boolean
    End Class

    <Serializable>
    Public Class GeneralCellType
        Inherits EditBaseCellType
        Public Property DateTimeFormat As DateTimeFormatInfo = DirectCast(CultureInfo.CurrentCulture.DateTimeFormat.Clone, DateTimeFormatInfo)
        Public Property FormatString As String = ""
        Public Property IsDateFormat As Boolean
        Public Property NegativeRed As Boolean
        Public Property NumberFormat As NumberFormatInfo = DirectCast(CultureInfo.CurrentCulture.NumberFormat.Clone, NumberFormatInfo)
        Public Overrides Function Clone() As Object
            Dim c = DirectCast(MyBase.Clone, GeneralCellType)
            If DateTimeFormat IsNot Nothing Then c.DateTimeFormat = DirectCast(DateTimeFormat.Clone, DateTimeFormatInfo)
            If NumberFormat IsNot Nothing Then c.NumberFormat = DirectCast(NumberFormat.Clone, NumberFormatInfo)
            Return c
        End Function
        Public Overrides Function Format(value As Object) As String
            If Not String.IsNullOrEmpty(FormatString) AndAlso value IsNot Nothing AndAlso TypeOf value IsNot String Then
                Try
                    If TypeOf value Is Date Then Return CDate(value).ToString(FormatString, DateTimeFormat)
                    Dim d As Double
                    If ToNumber(value, d) Then Return d.ToString(FormatString, NumberFormat)
                Catch
                End Try
            End If
            Return FormatGeneral(value)
        End Function
        Public Overrides Function Parse(text As String) As Object
            Dim v = ParseGeneral(text)
            If TypeOf v Is String Then
                Dim dt As Date
                If Date.TryParse(CStr(v), CultureInfo.CurrentCulture, DateTimeStyles.None, dt) AndAlso CStr(v).IndexOfAny({"/"c, "-"c, ":"c, "."c}) >= 0 Then Return dt
            End If
            Return v
        End Function
    End Class

    <Serializable>
    Public Class TextCellType
        Inherits EditBaseCellType
        Public Property CharacterCasing As CharacterCasing = Windows.Forms.CharacterCasing.Normal
        Public Property CharacterSet As CharacterSet = CellType.CharacterSet.Ascii
        Public Property HotkeyPrefix As Drawing.Text.HotkeyPrefix = Drawing.Text.HotkeyPrefix.None
        Public Property MaxLength As Integer = 255
        Public Property Multiline As Boolean
        Public Property PasswordChar As Char
        Public Property [ReadOnly] As Boolean
        Public Property ScrollBars As ScrollBars = Windows.Forms.ScrollBars.None
        Public Property [Static] As Boolean
        Public Overrides Function Parse(text As String) As Object
            If String.IsNullOrEmpty(text) Then Return Nothing
            Select Case CharacterCasing
                Case Windows.Forms.CharacterCasing.Upper : text = text.ToUpper
                Case Windows.Forms.CharacterCasing.Lower : text = text.ToLower
            End Select
            Return text
        End Function
    End Class

    <Serializable>
    Public Class NumberCellType
        Inherits EditBaseCellType
        Public Property DecimalPlaces As Integer = 2
        Public Property DecimalSeparator As String = CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
        Public Property FixedPoint As Boolean = True
        Public Property LeadingZero As LeadingZero = CellType.LeadingZero.UseRegional
        Public Property MaximumValue As Double = 99999999999999.0
        Public Property MinimumValue As Double = -99999999999999.0
        Public Property NegativeFormat As NegativeFormat = CellType.NegativeFormat.UseRegional
        Public Property NegativeRed As Boolean
        Public Property Separator As String = CultureInfo.CurrentCulture.NumberFormat.NumberGroupSeparator
        Public Property ShowSeparator As Boolean
        Public Property SpinButton As Boolean
        Public Property SpinDecimalIncrement As Single = 0.1F
        Public Property SpinIntegerIncrement As Single = 1
        Public Property SpinWrap As Boolean
        Public Overrides Function Format(value As Object) As String
            Dim d As Double
            If TypeOf value Is String OrElse Not ToNumber(value, d) Then Return FormatGeneral(value)
            ' LeadingZero is not applied here. The N and F formats always write the zero before
            ' the decimal separator, so 0.5 with two places shows as 0.50. FarPoint Spread, when
            ' set to no leading zero, shows .50.
            Dim s = NumberText(Math.Abs(d), If(FixedPoint, DecimalPlaces, 15), ShowSeparator, DecimalSeparator, Separator)
            If Not FixedPoint AndAlso s.Contains(DecimalSeparator) Then s = s.TrimEnd("0"c).TrimEnd(DecimalSeparator.ToCharArray)
            If d >= 0 OrElse NegativeFormat = CellType.NegativeFormat.Unsigned Then Return s
            Select Case NegativeFormat
                Case CellType.NegativeFormat.Parenthesis, CellType.NegativeFormat.ParenthesisShowRed, CellType.NegativeFormat.ParenthesisShowRedShowSeparator, CellType.NegativeFormat.ParenthesisShowSeparator
                    Return "(" & s & ")"
            End Select
            Return "-" & s
        End Function
        Public Overrides Function Parse(text As String) As Object
            If String.IsNullOrEmpty(text) Then Return Nothing
            Dim t = text.Trim
            Dim neg = t.StartsWith("(") AndAlso t.EndsWith(")")
            If neg Then t = t.Substring(1, t.Length - 2)
            If Not String.IsNullOrEmpty(Separator) Then t = t.Replace(Separator, "")
            If Not String.IsNullOrEmpty(DecimalSeparator) AndAlso DecimalSeparator <> CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator Then t = t.Replace(DecimalSeparator, CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
            Dim d As Double
            If Double.TryParse(t, NumberStyles.Float, CultureInfo.CurrentCulture, d) Then Return If(neg, -d, d)
            Return ParseGeneral(text)
        End Function
    End Class

    <Serializable>
    Public Class PercentCellType
        Inherits EditBaseCellType
        Public Property DecimalPlaces As Integer = 2
        Public Property DecimalSeparator As String = CultureInfo.CurrentCulture.NumberFormat.PercentDecimalSeparator
        Public Property FixedPoint As Boolean = True
        Public Property LeadingZero As LeadingZero = CellType.LeadingZero.UseRegional
        Public Property MaximumValue As Double = 99999999999999.0
        Public Property MinimumValue As Double = -99999999999999.0
        Public Property NegativeFormat As PercentNegativeFormat = PercentNegativeFormat.UseRegional
        Public Property NegativeRed As Boolean
        Public Property PercentSign As String = CultureInfo.CurrentCulture.NumberFormat.PercentSymbol
        Public Property PositiveFormat As PercentPositiveFormat = PercentPositiveFormat.UseRegional
        Public Property Separator As String = CultureInfo.CurrentCulture.NumberFormat.PercentGroupSeparator
        Public Property ShowSeparator As Boolean
        Public Property SpinButton As Boolean
        Public Property SpinDecimalIncrement As Single = 0.1F
        Public Property SpinIntegerIncrement As Single = 1
        Public Property SpinWrap As Boolean
        Public Overrides Function Format(value As Object) As String
            Dim d As Double
            If TypeOf value Is String OrElse Not ToNumber(value, d) Then Return FormatGeneral(value)
            Dim s = NumberText(d * 100, DecimalPlaces, ShowSeparator, DecimalSeparator, Separator)
            ' UseRegional does not read the culture's percent patterns. It takes the last branch
            ' and puts the sign straight after the number, so 0.125 with two places gives 12.50%,
            ' even in cultures whose pattern has a space or puts the sign first. NegativeFormat is
            ' not read, so a negative keeps the minus that the N or F format writes. FarPoint
            ' Spread follows both settings.
            Return If(PositiveFormat = PercentPositiveFormat.PercentBefore, PercentSign & s, s & If(PositiveFormat = PercentPositiveFormat.PercentAfterWithSpace, " ", "") & PercentSign)
        End Function
        Public Overrides Function Parse(text As String) As Object
            If String.IsNullOrEmpty(text) Then Return Nothing
            Dim t = text.Trim
            t = t.Replace(PercentSign, "").Trim
            If Not String.IsNullOrEmpty(Separator) AndAlso Separator <> DecimalSeparator Then t = t.Replace(Separator, "")
            Dim d As Double
            If Double.TryParse(t, NumberStyles.Float, CultureInfo.CurrentCulture, d) Then Return d / 100
            Return ParseGeneral(text)
        End Function
    End Class

    <Serializable>
    Public Class CurrencyCellType
        Inherits EditBaseCellType
        Public Property CurrencySymbol As String = CultureInfo.CurrentCulture.NumberFormat.CurrencySymbol
        Public Property DecimalPlaces As Integer = 2
        Public Property DecimalSeparator As String = CultureInfo.CurrentCulture.NumberFormat.CurrencyDecimalSeparator
        Public Property FixedPoint As Boolean = True
        Public Property LeadingZero As LeadingZero = CellType.LeadingZero.UseRegional
        Public Property MaximumValue As Decimal = 99999999999999D
        Public Property MinimumValue As Decimal = -99999999999999D
        Public Property NegativeFormat As CurrencyNegativeFormat = CurrencyNegativeFormat.UseRegional
        Public Property NegativeRed As Boolean
        Public Property PositiveFormat As CurrencyPositiveFormat = CurrencyPositiveFormat.UseRegional
        Public Property Separator As String = CultureInfo.CurrentCulture.NumberFormat.CurrencyGroupSeparator
        Public Property ShowCurrencySymbol As Boolean = True
        Public Property ShowSeparator As Boolean
        Public Property SpinButton As Boolean
        Public Property SpinDecimalIncrement As Single = 0.1F
        Public Property SpinIntegerIncrement As Single = 1
        Public Property SpinWrap As Boolean
        Public Overrides Function Format(value As Object) As String
            Dim d As Double
            If TypeOf value Is String OrElse Not ToNumber(value, d) Then Return FormatGeneral(value)
            ' UseRegional keeps the culture's patterns; the other formats are .NET's currency patterns
            ' in the same order (symbol before, after, before and after with a space; -$n, $-n, $n-, ($n)).
            Dim nfi = DirectCast(CultureInfo.CurrentCulture.NumberFormat.Clone, NumberFormatInfo)
            nfi.CurrencySymbol = If(ShowCurrencySymbol, CurrencySymbol, "")
            If Not String.IsNullOrEmpty(DecimalSeparator) Then nfi.CurrencyDecimalSeparator = DecimalSeparator
            nfi.CurrencyGroupSeparator = If(ShowSeparator, Separator, "")
            nfi.CurrencyDecimalDigits = Math.Max(0, Math.Min(15, DecimalPlaces))
            If PositiveFormat <> CurrencyPositiveFormat.UseRegional Then nfi.CurrencyPositivePattern = PositiveFormat - 1
            If NegativeFormat <> CurrencyNegativeFormat.UseRegional Then nfi.CurrencyNegativePattern = {1, 2, 3, 0}(NegativeFormat - 1)
            Return d.ToString("C", nfi).Trim
        End Function
        Public Overrides Function Parse(text As String) As Object
            If String.IsNullOrEmpty(text) Then Return Nothing
            Dim t = text.Trim
            Dim neg = t.StartsWith("(") AndAlso t.EndsWith(")")
            If neg Then t = t.Substring(1, t.Length - 2)
            If Not String.IsNullOrEmpty(CurrencySymbol) Then t = t.Replace(CurrencySymbol, "")
            If Not String.IsNullOrEmpty(Separator) AndAlso Separator <> DecimalSeparator Then t = t.Replace(Separator, "")
            Dim d As Double
            If Double.TryParse(t.Trim, NumberStyles.Float Or NumberStyles.AllowTrailingSign, CultureInfo.CurrentCulture, d) Then Return If(neg, -d, d)
            Return ParseGeneral(text)
        End Function
    End Class

    <Serializable>
    Public Class DateTimeCellType
        Inherits EditBaseCellType
        Public Property AMString As String = CultureInfo.CurrentCulture.DateTimeFormat.AMDesignator
        Public Property PMString As String = CultureInfo.CurrentCulture.DateTimeFormat.PMDesignator
        Public Property Calendar As Calendar = CultureInfo.CurrentCulture.Calendar
        Public Property DateSeparator As String = CultureInfo.CurrentCulture.DateTimeFormat.DateSeparator
        Public Property TimeSeparator As String = CultureInfo.CurrentCulture.DateTimeFormat.TimeSeparator
        Public Property DayNames As String() = CultureInfo.CurrentCulture.DateTimeFormat.DayNames
        Public Property MonthNames As String() = CultureInfo.CurrentCulture.DateTimeFormat.MonthNames
        Public Property ShortDayNames As String() = CultureInfo.CurrentCulture.DateTimeFormat.AbbreviatedDayNames
        Public Property ShortMonthNames As String() = CultureInfo.CurrentCulture.DateTimeFormat.AbbreviatedMonthNames
        Public Property DateTimeFormat As DateTimeFormat = CellType.DateTimeFormat.ShortDate
        Public Property MaximumDate As Date = New Date(9999, 12, 31)
        Public Property MinimumDate As Date = New Date(1, 1, 1)
        Public Property MaximumTime As TimeSpan = New TimeSpan(23, 59, 59)
        Public Property MinimumTime As TimeSpan = TimeSpan.Zero
        Public Property SpinButton As Boolean
        Public Property TwoDigitYearMax As Integer = 2029
        Public Property UserDefinedFormat As String = ""
        Public Overrides Function Format(value As Object) As String
            Dim d As Date
            If TypeOf value Is Date Then
                d = CDate(value)
            ElseIf TypeOf value Is Double Then
                Try
                    d = Date.FromOADate(CDbl(value))
                Catch
                    Return FormatGeneral(value)
                End Try
            Else
                Return FormatGeneral(value)
            End If
            ' Only DateTimeFormat and UserDefinedFormat shape the text. The day and month names,
            ' AM/PM strings, separators and calendar set on this type are kept, but the current
            ' culture's are used. FarPoint Spread builds the text from the cell type's own
            ' settings. A UserDefined type with an empty format falls through to the short date.
            Select Case DateTimeFormat
                Case CellType.DateTimeFormat.LongDate : Return d.ToLongDateString
                Case CellType.DateTimeFormat.ShortDateWithTime : Return d.ToShortDateString & " " & d.ToLongTimeString
                Case CellType.DateTimeFormat.TimeOnly : Return d.ToLongTimeString
                Case CellType.DateTimeFormat.UserDefined
                    If UserDefinedFormat <> "" Then Return d.ToString(UserDefinedFormat)
            End Select
            Return d.ToShortDateString
        End Function
        Public Overrides Function Parse(text As String) As Object
            If String.IsNullOrEmpty(text) Then Return Nothing
            Dim d As Date
            If Date.TryParse(text, CultureInfo.CurrentCulture, DateTimeStyles.None, d) Then Return d
            Return ParseGeneral(text)
        End Function
    End Class

    <Serializable>
    Public Class ComboBoxCellType
        Inherits BaseCellType
        Public Property Items As String() = New String() {}
        Public Property Editable As Boolean
        Public Property EditorValue As EditorValue = CellType.EditorValue.String
        Public Property AcceptsArrowKeys As AcceptsArrowKeys = SuperEdit.AcceptsArrowKeys.None
        Public Property AutoSearch As AutoSearch = Win.AutoSearch.SingleCharacter
        Public Property BackgroundImage As Picture
        Public Property ListAlignment As ListAlignment = Win.ListAlignment.Left
        Public Property ListOffset As Integer
        Public Property ListWidth As Integer = -1
        Public Property MaxDrop As Integer = 8
        Public Property MaxLength As Integer = 32767
        Public Overrides Function Format(value As Object) As String
            ' Only Format knows the Index mode. The inherited Parse turns the text of a picked
            ' item into whatever ParseGeneral makes of it (a number, a Boolean or text), not into
            ' the item's index. FarPoint Spread stores the index in that mode.
            If EditorValue = CellType.EditorValue.Index AndAlso TypeOf value Is Double AndAlso Items IsNot Nothing Then
                Dim i = CInt(value)
                If i >= 0 AndAlso i < Items.Length Then Return Items(i)
            End If
            Return FormatGeneral(value)
        End Function
    End Class

    <Serializable>
    Public Class EmptyCellType
        Inherits BaseCellType
        Public Overrides Function Format(value As Object) As String
            Return ""
        End Function
    End Class
End Namespace
