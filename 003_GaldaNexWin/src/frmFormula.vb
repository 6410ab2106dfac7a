' Dialog for building a spreadsheet formula from column variables, operator buttons and a
' catalogue of built-in functions grouped by category. The formula is then written into a sheet
' column or handed back to the caller. The caller sets FormulaEditor, Book and SheetView before
' the form loads. Load fills the variable and target lists from the sheet's non-empty columns,
' then adds one FunctionGroup per FunctionType to the category combo; each group holds a sorted
' array of FormulaFunction entries. On OK, the text goes through STAT.FormulaIsValid, and only a
' non-Nothing result is stored in Formula and applied to the sheet.
Imports FarPoint.Win.Spread

Partial Public Class frmFormula

#Region " Private members declaration "
    ''' <summary>
    ''' Resource manager bound to this form's resources; FunctionGroup creates its own manager on
    ''' the same type for its category captions.
    ''' </summary>
    Private localres As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmFormula))

    ''' <summary>
    ''' Help page opened when help is requested on the form itself, outside the two lists that have
    ''' their own help handlers.
    ''' </summary>
    Private m_HelpTopic As String = "FormulaCover.html"
    ''' <summary>
    ''' Help page opened from the variable list's help request, whatever item is selected there.
    ''' </summary>
    Private m_HelpTopicSelectVariable As String = "SelectingVariables.html"

#End Region
#Region " Public members declaration "
    ''' <summary>
    ''' Chooses the mode. When True, the target column combo is hidden on Load and OK leaves the
    ''' sheet untouched, so the caller reads Formula and FormulaText instead.
    ''' </summary>
    Public FormulaEditor As Boolean
    ''' <summary>
    ''' Must be set before the form loads, because Load passes it with SheetView to the Sheet that
    ''' every Variable is built against.
    ''' </summary>
    Public Book As frmBook
    ''' <summary>
    ''' Sheet the dialog reads columns from and, outside editor mode, writes the formula into; Load,
    ''' OK and variable insertion all dereference it.
    ''' </summary>
    Public SheetView As SheetView
    ''' <summary>
    ''' Output set only when OK passes validation. It holds the string returned by
    ''' STAT.FormulaIsValid, which need not match the typed text.
    ''' </summary>
    Public Formula As String
    ''' <summary>
    ''' Output set alongside Formula: the text exactly as typed in txtFormula, with leading and
    ''' trailing blanks trimmed.
    ''' </summary>
    Public FormulaText As String
#End Region

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region " Private Methods "
    ''' <summary>
    ''' Category keys. The numeric values run 0 to 9 in the order AddFunction adds the groups to
    ''' cboFunction, so a combo index equals the enum value. Each enum name also forms the resource
    ''' key of its caption.
    ''' </summary>
    Private Enum FunctionType
        All = 0
        DateTime = 1
        Engineering = 2
        Financial = 3
        Information = 4
        Logical = 5
        Lookup = 6
        Mathematic = 7
        Statistic = 8
        Text = 9
    End Enum

    ''' <summary>
    ''' Orders FormulaFunction entries by function name for ArrayList.Sort, so every list shown in
    ''' lstFunction is alphabetical.
    ''' </summary>
    Private Class FormulaFunctionComparer
        Implements IComparer

        ''' <summary>
        ''' Uses String.Compare with default culture rules, so a name that is a prefix of another
        ''' sorts first, e.g. LOG before LOG10. Passing any object that is not a FormulaFunction
        ''' makes CType throw.
        ''' </summary>
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            Return String.Compare(CType(x, FormulaFunction).Text, CType(y, FormulaFunction).Text)
        End Function

    End Class

    ''' <summary>
    ''' One catalogue entry. Text is the bare function name, shown in lstFunction and inserted on
    ''' double-click; Label is the signature shown in lblFunctionLabel when the entry is selected.
    ''' </summary>
    Private Class FormulaFunction

        'Read-only fields
        Private m_Text As String
        Private m_Label As String
        Private m_Type As FunctionType

        Public ReadOnly Property Text() As String
            Get
                Return m_Text
            End Get
        End Property
        Public ReadOnly Property Label() As String
            Get
                Return m_Label
            End Get
        End Property

        ''' <summary>
        ''' Values are fixed at construction and only exposed through read-only properties, so an
        ''' entry never changes once built.
        ''' </summary>
        Public Sub New(ByVal xText As String, ByVal xLabel As String, ByVal xType As FunctionType)
            Me.m_Text = xText
            Me.m_Label = xLabel
            Me.m_Type = xType
        End Sub


    End Class

    ''' <summary>
    ''' A function category as shown in cboFunction. Its DisplayMember "Text" yields the localized
    ''' caption, and FunctionList supplies the entries copied into lstFunction when the category is
    ''' chosen.
    ''' </summary>
    Private Class FunctionGroup

        Private m_Type As FunctionType
        Private m_Text As String
        Private m_FunctionList() As FormulaFunction
        ''' <summary>
        ''' Each group creates its own manager over frmFormula's resources, so captions come from
        ''' the same resource set as the form.
        ''' </summary>
        Private localres As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmFormula))

        Public ReadOnly Property Type() As FunctionType
            Get
                Return m_Type
            End Get
        End Property

        ''' <summary>
        ''' Looked up on every read rather than stored. For example, the Financial group reads the
        ''' key "Function.Financial". The caption therefore follows the current UI culture at the
        ''' time the combo draws it.
        ''' </summary>
        Public ReadOnly Property Text() As String
            Get
                Return localres.GetString("Function." & m_Type.ToString)
            End Get
        End Property


        ''' <summary>
        ''' Returns the array held by the group, not a copy. The same FormulaFunction instances are
        ''' re-added to lstFunction each time this category is selected.
        ''' </summary>
        Public ReadOnly Property FunctionList() As FormulaFunction()
            Get
                Return m_FunctionList
            End Get
        End Property


        ''' <summary>
        ''' Builds the entries for one category and returns them sorted by name. All is handled by
        ''' recursing once into each other category and merging the results, so it never lists
        ''' itself.
        ''' </summary>
        Private Function AddFunction(ByVal cat As FunctionType) As ArrayList
            Dim List As New ArrayList


            Select Case cat
                ' Each recursive call returns an already sorted list. The merged list is sorted
                ' again by the Sort below, because the categories are concatenated one after
                ' another.
                Case FunctionType.All
                    List.AddRange(AddFunction(FunctionType.DateTime))
                    List.AddRange(AddFunction(FunctionType.Engineering))
                    List.AddRange(AddFunction(FunctionType.Financial))
                    List.AddRange(AddFunction(FunctionType.Information))
                    List.AddRange(AddFunction(FunctionType.Logical))
                    List.AddRange(AddFunction(FunctionType.Lookup))
                    List.AddRange(AddFunction(FunctionType.Mathematic))
                    List.AddRange(AddFunction(FunctionType.Statistic))
                    List.AddRange(AddFunction(FunctionType.Text))
                Case FunctionType.DateTime
                    ' The first argument is the name inserted into the formula, e.g. "DATE"; the
                    ' second is only displayed, e.g. "DATE(year,month,day)". Both carry the
                    ' category passed in.
                    List.Add(New FormulaFunction("DATE", "DATE(year,month,day)", cat))
                    List.Add(New FormulaFunction("DATEVALUE", "DATEVALUE(date_string)", cat))
                    List.Add(New FormulaFunction("DAY", "DAY(date)", cat))
                    List.Add(New FormulaFunction("DAYS360", "DAYS360(start_date,end_date,method)", cat))
                    List.Add(New FormulaFunction("EDATE", "EDATE(start,months)", cat))
                    List.Add(New FormulaFunction("EOMONTH", "EOMONTH(start,months)", cat))
                    List.Add(New FormulaFunction("HOUR", "HOUR(time)", cat))
                    List.Add(New FormulaFunction("MINUTE", "MINUTE(time)", cat))
                    List.Add(New FormulaFunction("MONTH", "MONTH(date)", cat))
                    List.Add(New FormulaFunction("NOW", "NOW()", cat))
                    List.Add(New FormulaFunction("SECOND", "SECOND(time)", cat))
                    List.Add(New FormulaFunction("TIME", "TIME(hour,minutes,seconds)", cat))
                    List.Add(New FormulaFunction("TIMEVALUE", "TIMEVALUE(time_string)", cat))
                    List.Add(New FormulaFunction("TODAY", "TODAY()", cat))
                    List.Add(New FormulaFunction("WEEKDAY", "WEEKDAY(date,type)", cat))
                    List.Add(New FormulaFunction("WEEKNUM", "WEEKNUM(date,weektype)", cat))
                    List.Add(New FormulaFunction("YEAR", "YEAR(date)", cat))
                Case FunctionType.Engineering
                    List.Add(New FormulaFunction("BESSELI", "BESSELI(value,order)", cat))
                    List.Add(New FormulaFunction("BESSELJ", "BESSELJ(value,order)", cat))
                    List.Add(New FormulaFunction("BESSELK", "BESSELK(value,order)", cat))
                    List.Add(New FormulaFunction("BESSELY", "BESSELY(value,order)", cat))
                    List.Add(New FormulaFunction("DELTA", "DELTA(value1,value2)", cat))
                    List.Add(New FormulaFunction("ERF", "ERF(limit,upperlimit)", cat))
                    List.Add(New FormulaFunction("ERFC", "ERFC(lowerlimit)", cat))
                    List.Add(New FormulaFunction("GESTEP", "GESTEP(number,step)", cat))
                Case FunctionType.Financial
                    List.Add(New FormulaFunction("ACCRINT", "ACCRINT(issue,first,settle,rate,par,freq,basis)", cat))
                    List.Add(New FormulaFunction("ACCRINTM", "ACCRINTM(issue,maturity,rate,par,basis)", cat))
                    List.Add(New FormulaFunction("DB", "DB(cost,salvage,life,period,month)", cat))
                    List.Add(New FormulaFunction("DDB", "DDB(cost,salvage,life,period,factor)", cat))
                    List.Add(New FormulaFunction("DISC", "DISC(settle,mature,pricep,redeem,basis)", cat))
                    List.Add(New FormulaFunction("EFFECT", "EFFECT(nomrate,comper)", cat))
                    List.Add(New FormulaFunction("FV", "FV(rate,numper,paymt,pval,type)", cat))
                    List.Add(New FormulaFunction("FVSCHEDULE", "FVSCHEDULE(principal,schedule)", cat))
                    List.Add(New FormulaFunction("INTRATE", "INTRATE(settle,mature,invest,redeem,basis)", cat))
                    List.Add(New FormulaFunction("IPMT", "IPMT(rate,per,nper,pval,fval,end)", cat))
                    List.Add(New FormulaFunction("IRR", "IRR(arrayvals,estimate)", cat))
                    List.Add(New FormulaFunction("MIRR", "MIRR(arrayvals,payment_int,income_int)", cat))
                    List.Add(New FormulaFunction("NOMINAL", "NOMINAL(effrate,comper)", cat))
                    List.Add(New FormulaFunction("NPER", "NPER(rate,paymt,pval,fval,type)", cat))
                    List.Add(New FormulaFunction("NPV", "NPV(discount,value1,value2,...)", cat))
                    List.Add(New FormulaFunction("PMT", "PMT(rate,nper,pval,fval,end)", cat))
                    List.Add(New FormulaFunction("PPMT", "PPMT(rate,per,nper,pval,fval,end)", cat))
                    List.Add(New FormulaFunction("PRICEDISC", "PRICEDISC(settle,mature,discount,redeem,basis)", cat))
                    List.Add(New FormulaFunction("PRICEMAT", "PRICEMAT(settle,mature,issue,rate,yield,basis)", cat))
                    List.Add(New FormulaFunction("PV", "PV(rate,numper,paymt,fval,type)", cat))
                    List.Add(New FormulaFunction("RATE", "RATE(nper,pmt,pval,fval,end)", cat))
                    List.Add(New FormulaFunction("RECEIVED", "RECEIVED(settle,mature,invest,discount,basis)", cat))
                    List.Add(New FormulaFunction("SLN", "SLN(cost,salvage,life)", cat))
                    List.Add(New FormulaFunction("SYD", "SYD(cost,salvage,life,period)", cat))
                    List.Add(New FormulaFunction("TBILLEQ", "TBILLEQ(settle,mature,discount)", cat))
                    List.Add(New FormulaFunction("TBILLPRICE", "TBILLPRICE(settle,mature,discount)", cat))
                    List.Add(New FormulaFunction("TBILLYIELD", "TBILLYIELD(settle,mature,priceper)", cat))
                    List.Add(New FormulaFunction("VDB", "VDB(cost,salvage,life,start,end,factor,switchnot)", cat))
                Case FunctionType.Information
                    List.Add(New FormulaFunction("COUNTBLANK", "COUNTBLANK(cellrange)", cat))
                    List.Add(New FormulaFunction("ERRORTYPE", "ERRORTYPE(errorvalue)", cat))
                    List.Add(New FormulaFunction("ISBLANK", "ISBLANK(expression)", cat))
                    List.Add(New FormulaFunction("ISERR", "ISERR(expression)", cat))
                    List.Add(New FormulaFunction("ISERROR", "ISERROR(expression)", cat))
                    List.Add(New FormulaFunction("ISEVEN", "ISEVEN(expression)", cat))
                    List.Add(New FormulaFunction("ISLOGICAL", "ISLOGICAL(expression)", cat))
                    List.Add(New FormulaFunction("ISNA", "ISNA(expression)", cat))
                    List.Add(New FormulaFunction("ISNONTEXT", "ISNONTEXT(expression)", cat))
                    List.Add(New FormulaFunction("ISNUMBER", "ISNUMBER(expression)", cat))
                    List.Add(New FormulaFunction("ISODD", "ISODD(expression)", cat))
                    List.Add(New FormulaFunction("ISREF", "ISREF(expression)", cat))
                    List.Add(New FormulaFunction("ISTEXT", "ISTEXT(expression)", cat))
                    List.Add(New FormulaFunction("N", "N(value)", cat))
                    List.Add(New FormulaFunction("NA", "NA( )", cat))
                    List.Add(New FormulaFunction("TYPE", "TYPE(value)", cat))
                Case FunctionType.Logical
                    List.Add(New FormulaFunction("AND", "AND(expression1,expression2,...)", cat))
                    List.Add(New FormulaFunction("FALSE", "FALSE()", cat))
                    List.Add(New FormulaFunction("IF", "IF(valueTest,valueTrue,valueFalse)", cat))
                    List.Add(New FormulaFunction("NOT", "NOT(value)", cat))
                    List.Add(New FormulaFunction("OR", "OR(expression1,expression2,...)", cat))
                    List.Add(New FormulaFunction("TRUE", "TRUE()", cat))
                Case FunctionType.Lookup
                    List.Add(New FormulaFunction("CHOOSE", "CHOOSE(index,value1,value2,...)", cat))
                    List.Add(New FormulaFunction("COLUMNS", "COLUMNS(array)", cat))
                    List.Add(New FormulaFunction("INDEX", "INDEX(return,row,col,area)", cat))
                    List.Add(New FormulaFunction("ROWS", "ROWS(array)", cat))
                Case FunctionType.Mathematic
                    List.Add(New FormulaFunction("ABS", "ABS(expression)", cat))
                    List.Add(New FormulaFunction("ACOS", "ACOS(x)", cat))
                    List.Add(New FormulaFunction("ACOSH", "ACOSH(x)", cat))
                    List.Add(New FormulaFunction("ASIN", "ASIN(x)", cat))
                    List.Add(New FormulaFunction("ASINH", "ASINH(x)", cat))
                    List.Add(New FormulaFunction("ATAN", "ATAN(x)", cat))
                    List.Add(New FormulaFunction("ATAN2", "ATAN2(x,y)", cat))
                    List.Add(New FormulaFunction("ATANH", "ATANH(x)", cat))
                    List.Add(New FormulaFunction("CEILING", "CEILING(value1,value2)", cat))
                    List.Add(New FormulaFunction("COMBIN", "COMBIN(k,n)", cat))
                    List.Add(New FormulaFunction("COS", "COS(angle)", cat))
                    List.Add(New FormulaFunction("COSH", "COSH(value)", cat))
                    List.Add(New FormulaFunction("DEGREES", "DEGREES(angle)", cat))
                    List.Add(New FormulaFunction("EVEN", "EVEN(value)", cat))
                    List.Add(New FormulaFunction("EXP", "EXP(value)", cat))
                    List.Add(New FormulaFunction("FACT", "FACT(number)", cat))
                    List.Add(New FormulaFunction("FACTDOUBLE", "FACTDOUBLE(number)", cat))
                    List.Add(New FormulaFunction("FLOOR", "FLOOR(value1,value2)", cat))
                    List.Add(New FormulaFunction("GCD", "GCD(number1,number2)", cat))
                    List.Add(New FormulaFunction("INT", "INT(value)", cat))
                    List.Add(New FormulaFunction("LCM", "LCM(number1,number2)", cat))
                    List.Add(New FormulaFunction("LN", "LN(value)", cat))
                    List.Add(New FormulaFunction("LOG", "LOG(base,number)", cat))
                    List.Add(New FormulaFunction("LOG10", "LOG10(value)", cat))
                    List.Add(New FormulaFunction("MOD", "MOD(dividend,divisor)", cat))
                    List.Add(New FormulaFunction("MROUND", "MROUND(number,multiple)", cat))
                    List.Add(New FormulaFunction("MULTINOMIAL", "MULTINOMIAL(value1,value2,...)", cat))
                    List.Add(New FormulaFunction("ODD", "ODD(value)", cat))
                    List.Add(New FormulaFunction("PI", "PI()", cat))
                    List.Add(New FormulaFunction("POWER", "POWER(number,power)", cat))
                    List.Add(New FormulaFunction("PRODUCT", "PRODUCT(value1,value2,...)", cat))
                    List.Add(New FormulaFunction("QUOTIENT", "QUOTIENT(numerator,denominator)", cat))
                    List.Add(New FormulaFunction("RADIANS", "RADIANS(value)", cat))
                    List.Add(New FormulaFunction("RAND", "RAND()", cat))
                    List.Add(New FormulaFunction("RANDBETWEEN", "RANDBETWEEN(lower,upper)", cat))
                    List.Add(New FormulaFunction("ROUND", "ROUND(value,places)", cat))
                    List.Add(New FormulaFunction("ROUNDDOWN", "ROUNDDOWN(value,places)", cat))
                    List.Add(New FormulaFunction("ROUNDUP", "ROUNDUP(value,places)", cat))
                    List.Add(New FormulaFunction("SERIESSUM", "SERIESSUM(x,n,m,coeff)", cat))
                    List.Add(New FormulaFunction("SIGN", "SIGN(value)", cat))
                    List.Add(New FormulaFunction("SIN", "SIN(angle)", cat))
                    List.Add(New FormulaFunction("SINH", "SINH(value)", cat))
                    List.Add(New FormulaFunction("SQRT", "SQRT(value)", cat))
                    List.Add(New FormulaFunction("SQRTPI", "SQRTPI(multiple)", cat))
                    List.Add(New FormulaFunction("SUM", "SUM(value1,value2,...)", cat))
                    List.Add(New FormulaFunction("SUMPRODUCT", "SUMPRODUCT(array1,array2,...)", cat))
                    List.Add(New FormulaFunction("SUMSQ", "SUMSQ(value1,value2,...)", cat))
                    List.Add(New FormulaFunction("SUMX2MY2", "SUMX2MY2(array_x,array_y)", cat))
                    List.Add(New FormulaFunction("SUMX2PY2", "SUMX2PY2(array_x,array_y)", cat))
                    List.Add(New FormulaFunction("SUMXMY2", "SUMXMY2(array_x,array_y)", cat))
                    List.Add(New FormulaFunction("TAN", "TAN(angle)", cat))
                    List.Add(New FormulaFunction("TANH", "TANH(value)", cat))
                    List.Add(New FormulaFunction("TRUNC", "TRUNC(number,digits)", cat))
                Case FunctionType.Statistic
                    List.Add(New FormulaFunction("AVEDEV", "AVEDEV(value1,value2,...)", cat))
                    List.Add(New FormulaFunction("AVERAGE", "AVERAGE(value1,value2,...) ", cat))
                    List.Add(New FormulaFunction("BETADIST", "BETADIST(x,alpha,beta,lower,upper)", cat))
                    List.Add(New FormulaFunction("BETAINV", "BETAINV(prob,alpha,beta,lower,upper)", cat))
                    List.Add(New FormulaFunction("BINOMDIST", "BINOMDIST(x,n,p,cumulative)", cat))
                    List.Add(New FormulaFunction("CHIDIST", "CHIDIST(value,deg)", cat))
                    List.Add(New FormulaFunction("CHIINV", "CHIINV(prob,deg)", cat))
                    List.Add(New FormulaFunction("CHITEST", "CHITEST(obs_array,exp_array)", cat))
                    List.Add(New FormulaFunction("CONFIDENCE", "CONFIDENCE(alpha,stdev,size)", cat))
                    List.Add(New FormulaFunction("CORREL", "CORREL(array1,array2)", cat))
                    List.Add(New FormulaFunction("COVAR", "COVAR(array1,array2)", cat))
                    List.Add(New FormulaFunction("CRITBINOM", "CRITBINOM(n,p,alpha)", cat))
                    List.Add(New FormulaFunction("DEVSQ", "DEVSQ(value1,value2, ...)", cat))
                    List.Add(New FormulaFunction("EXPONDIST", "EXPONDIST(value,lambda,cumulative)", cat))
                    List.Add(New FormulaFunction("FDIST", "FDIST(value,degnum,degden)", cat))
                    List.Add(New FormulaFunction("FINV", "FINV(p,degnum,degden)", cat))
                    List.Add(New FormulaFunction("FISHER", "FISHER(value)", cat))
                    List.Add(New FormulaFunction("FISHERINV", "FISHERINV(value)", cat))
                    List.Add(New FormulaFunction("FORECAST", "FORECAST(value,Yarray,Xarray)", cat))
                    List.Add(New FormulaFunction("FTEST", "FTEST(array1,array2)", cat))
                    List.Add(New FormulaFunction("GAMMADIST", "GAMMADIST(x,alpha,beta,cumulative)", cat))
                    List.Add(New FormulaFunction("GAMMAINV", "GAMMAINV(p,alpha,beta)", cat))
                    List.Add(New FormulaFunction("GAMMALN", "GAMMALN(value)", cat))
                    List.Add(New FormulaFunction("GEOMEAN", "GEOMEAN(value1,value2,...)", cat))
                    List.Add(New FormulaFunction("HARMEAN", "HARMEAN(value1,value2,...)", cat))
                    List.Add(New FormulaFunction("HYPGEOMDIST", "HYPGEOMDIST(x,n,M,N)", cat))
                    List.Add(New FormulaFunction("INTERCEPT", "INTERCEPT(dependent,independent)", cat))
                    List.Add(New FormulaFunction("KURT", "KURT(value1,value2,value3,value4,...)", cat))
                    List.Add(New FormulaFunction("LARGE", "LARGE(array,n)", cat))
                    List.Add(New FormulaFunction("LOGINV", "LOGINV(prob,mean,stdev)", cat))
                    List.Add(New FormulaFunction("LOGNORMDIST", "LOGNORMDIST(x,mean,stdev)", cat))
                    List.Add(New FormulaFunction("MAX", "MAX(value1,value2,...)", cat))
                    List.Add(New FormulaFunction("MEDIAN", "MEDIAN(value1,value2,...)", cat))
                    List.Add(New FormulaFunction("MIN", "MIN(value1,value2,...)", cat))
                    List.Add(New FormulaFunction("MODE", "MODE(value1,value2,...)", cat))
                    List.Add(New FormulaFunction("NEGBINOMDIST", "NEGBINOMDIST(x,r,p)", cat))
                    List.Add(New FormulaFunction("NORMDIST", "NORMDIST(x,mean,stdev,cumulative)", cat))
                    List.Add(New FormulaFunction("NORMINV", "NORMINV(prob,mean,stdev)", cat))
                    List.Add(New FormulaFunction("NORMSDIST", "NORMSDIST(value)", cat))
                    List.Add(New FormulaFunction("NORMSINV", "NORMSINV(prob)", cat))
                    List.Add(New FormulaFunction("PEARSON", "PEARSON(array_ind,array_dep)", cat))
                    List.Add(New FormulaFunction("PERCENTILE", "PERCENTILE(array,n)", cat))
                    List.Add(New FormulaFunction("PERCENTRANK", "PERCENTRANK(array,n,sigdig)", cat))
                    List.Add(New FormulaFunction("PERMUT", "PERMUT(k,n)", cat))
                    List.Add(New FormulaFunction("POISSON", "POISSON(nevents,mean,cumulative)", cat))
                    List.Add(New FormulaFunction("PROB", "PROB(array,probs,lower,upper)", cat))
                    List.Add(New FormulaFunction("QUARTILE", "QUARTILE(array,quart)", cat))
                    List.Add(New FormulaFunction("RANK", "RANK(number,array,order)", cat))
                    List.Add(New FormulaFunction("RSQ", "RSQ(array_dep,array_ind)", cat))
                    List.Add(New FormulaFunction("SKEW", "SKEW(number1,number2,...)", cat))
                    List.Add(New FormulaFunction("SLOPE", "SLOPE(array_dep,array_ind)", cat))
                    List.Add(New FormulaFunction("SMALL", "SMALL(array,n)", cat))
                    List.Add(New FormulaFunction("STANDARDIZE", "STANDARDIZE(x,mean,stdev)", cat))
                    List.Add(New FormulaFunction("STDEV", "STDEV(value1,value2,...)", cat))
                    List.Add(New FormulaFunction("STDEVP", "STDEVP(value1,value2)", cat))
                    List.Add(New FormulaFunction("STEYX", "STEYX(array_dep,array_ind)", cat))
                    List.Add(New FormulaFunction("TDIST", "TDIST(x,deg,tails)", cat))
                    List.Add(New FormulaFunction("TINV", "TINV(prog,deg)", cat))
                    List.Add(New FormulaFunction("TRIMMEAN", "TRIMMEAN(array,percent)", cat))
                    List.Add(New FormulaFunction("TTEST", "TTEST(array1,array2,tails,type)", cat))
                    List.Add(New FormulaFunction("VAR", "VAR(value1,value2,...)", cat))
                    List.Add(New FormulaFunction("VARP", "VARP(value1,value2,...)", cat))
                    List.Add(New FormulaFunction("WEIBULL", "WEIBULL(x,alpha,beta,cumulative)", cat))
                    List.Add(New FormulaFunction("ZTEST", "ZTEST(array,x,sigma)", cat))
                Case FunctionType.Text
                    List.Add(New FormulaFunction("CHAR", "CHAR(value)", cat))
                    List.Add(New FormulaFunction("CLEAN", "CLEAN(text)", cat))
                    List.Add(New FormulaFunction("CODE", "CODE(text)", cat))
                    List.Add(New FormulaFunction("CONCATENATE", "CONCATENATE(text1,text2)", cat))
                    List.Add(New FormulaFunction("DOLLAR", "DOLLAR(value,digits)", cat))
                    List.Add(New FormulaFunction("EXACT", "EXACT(text1,text2)", cat))
                    List.Add(New FormulaFunction("FIND", "FIND(findtext,intext,start)", cat))
                    List.Add(New FormulaFunction("FIXED", "FIXED(num,digits,notcomma)", cat))
                    List.Add(New FormulaFunction("LEFT", "LEFT(mytext,num_chars)", cat))
                    List.Add(New FormulaFunction("LEN", "LEN(value)", cat))
                    List.Add(New FormulaFunction("LOWER", "LOWER(string)", cat))
                    List.Add(New FormulaFunction("MID", "MID(text,start_num,num_chars)", cat))
                    List.Add(New FormulaFunction("PROPER", "PROPER(text)", cat))
                    List.Add(New FormulaFunction("REPLACE", "REPLACE(old_text,start_char,num_chars,new_text)", cat))
                    List.Add(New FormulaFunction("REPT", "REPT(text,number)", cat))
                    List.Add(New FormulaFunction("RIGHT", "RIGHT(text,num_chars)", cat))
                    List.Add(New FormulaFunction("SUBSTITUTE", "SUBSTITUTE(text,old_text,new_text,instance)", cat))
                    List.Add(New FormulaFunction("TRIM", "TRIM(text)", cat))
                    List.Add(New FormulaFunction("UPPER", "UPPER(string)", cat))
            End Select

            ' Runs for every category, including the merged All list, so the order entries are
            ' written in above does not matter for display.
            List.Sort(New FormulaFunctionComparer)

            Return List

        End Function

        ''' <summary>
        ''' Fills the group's array once, at construction. The All group therefore carries its own
        ''' instances of every function, separate from those held by the single-category groups.
        ''' </summary>
        Public Sub New(ByVal vType As FunctionType)
            Dim List As ArrayList

            Me.m_Type = vType

            List = AddFunction(Me.m_Type)
            ' Sizes the array to the list's count; ReDim takes the upper bound, so 17 DateTime
            ' entries give bounds 0 to 16.
            ReDim Me.m_FunctionList(List.Count - 1)

            Dim I As Integer
            ' Copies in sorted order, casting each ArrayList item back to FormulaFunction so
            ' FunctionList exposes a typed array.
            For I = 0 To List.Count - 1
                Me.m_FunctionList(I) = CType(List(I), FormulaFunction)

            Next I

            List = Nothing

        End Sub


    End Class
#End Region

#Region " Public Method "
    '---------------------------------------------------------------------
    '
    ' Private method - cmdOK_Click
    '
    '---------------------------------------------------------------------
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        ' OK handler. It validates first and returns early, keeping the dialog open, when
        ' validation yields Nothing. Only then does it set the outputs, write to the sheet outside
        ' editor mode, and close with DialogResult.OK.
        Dim validFormula As String

        ' STAT.FormulaIsValid receives the sheet and the text box itself. A Nothing result is the
        ' only signal this method checks for rejection.
        validFormula = STAT.FormulaIsValid(Me.SheetView, Me.txtFormula)
        If validFormula Is Nothing Then Exit Sub

        ' Outputs are assigned before the sheet is touched, so the caller sees them even in editor
        ' mode, where the sheet block is skipped.
        Me.Formula = validFormula
        Me.FormulaText = Me.txtFormula.Text.Trim()

        ' Editor mode stops here and leaves all sheet changes to the caller.
        If Not Me.FormulaEditor Then
            Dim index As Integer
            With Me.SheetView
                ' SelectedIndex -1 means no existing column was picked, for example when the user
                ' typed a new name into the combo. The formula then goes to the first column after
                ' the non-empty ones.
                If Me.cboTargetColumn.SelectedIndex = -1 Then
                    ' Worked case: with 5 non-empty columns, index becomes 5. If ColumnCount is
                    ' also 5, the next step raises it to 6 so Columns(5) exists.
                    index = .NonEmptyColumnCount

                    ' Only grows the sheet when the next free index is past the last column. An
                    ' existing empty column at that index is reused instead.
                    If index >= .ColumnCount Then
                        .ColumnCount += 1
                    End If
                Else
                    Dim var As Variable
                    ' The combo holds only Variable objects added in Load, so this cast matches
                    ' whatever item is selected.
                    var = CType(Me.cboTargetColumn.SelectedItem, Variable)
                    index = var.ColumnIndex

                End If
                ' Overwrites any formula already on that column, whether the column was chosen or
                ' newly appended.
                .Columns(index).Formula = validFormula

                ' Only a column created from a typed name takes the combo text as its label; a
                ' chosen existing column keeps its label.
                If Me.cboTargetColumn.SelectedIndex = -1 Then .Columns(index).Label = Me.cboTargetColumn.Text

            End With
        End If

        ' Setting DialogResult before Close lets a caller that opened the form with ShowDialog
        ' tell OK from Cancel.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub
    '---------------------------------------------------------------------
    '
    ' Private method - cmdCancel_Click
    '
    '---------------------------------------------------------------------
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click

        ' Cancel leaves Formula and FormulaText as they were and makes no change to the sheet.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub
    '---------------------------------------------------------------------
    '
    ' Private method - frmFormula_Load
    '
    '---------------------------------------------------------------------
    Private Sub frmFormula_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Load handler. It prepares the list controls, adds one Variable per non-empty column to
        ' both the target combo and the variable list, and then builds the function categories.
        ' SheetView and Book must already be set when it runs.
        Dim spreadColumn As FarPoint.Win.Spread.Column
        Dim j As Integer
        Dim columnVariable As Variable

        ' One Sheet wrapper is shared by every Variable created below.
        Dim currentSheet As New Sheet(Me.SheetView, Me.Book)

        'Hide the target column when the window is used as formula editor
        If FormulaEditor = True Then
            ' The target combo is hidden because OK never writes to a column in editor mode; the
            ' label above it is reused as a plain caption.
            Me.cboTargetColumn.Visible = False
            Me.lblTargetColumn.Text = "Expression"
        End If

        With Me.cboTargetColumn
            ' All four lists display each item's Text property, so Variable, FunctionGroup and
            ' FormulaFunction objects can be added directly, without separate display strings.
            .DisplayMember = "Text"

        End With

        With Me.cboFunction
            .DisplayMember = "Text"
        End With

        With Me.lstVariable
            .DisplayMember = "Text"
        End With

        With Me.lstFunction
            .DisplayMember = "Text"
        End With

        ' Assumes columns are enumerated in index order. With NonEmptyColumnCount = 3, columns 0,
        ' 1 and 2 are added, and column 3 ends the loop. With a count of 0, column 0 already ends
        ' it and both lists stay empty.
        For Each spreadColumn In Me.SheetView.Columns
            If spreadColumn.Index > Me.SheetView.NonEmptyColumnCount - 1 Then Exit For

            columnVariable = New Variable(spreadColumn, currentSheet)

            ' The same Variable instance goes into both the target combo and the variable list.
            j = Me.cboTargetColumn.Items.Add(columnVariable)

            j = Me.lstVariable.Items.Add(columnVariable)
            ' Preselects in the variable list the column whose label equals the active column's
            ' label. When several columns share that label, the last match is the one set.
            If spreadColumn.Label = Me.SheetView.ActiveColumn.Label Then
                Me.lstVariable.SelectedIndex = j
            End If

        Next
        ' Runs after the variable lists are filled. Its final SelectedIndex assignment triggers
        ' cboFunction_SelectedIndexChanged, which loads the first category into lstFunction.
        AddFunction()

    End Sub
    '---------------------------------------------------------------------
    '
    ' Private method for all expression operator button
    '
    '---------------------------------------------------------------------
    Private Sub cmdOperatorAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOperatorAdd.Click, cmdOperatorAnd.Click, cmdOperatorBracket.Click, cmdOperatorDivise.Click, cmdOperatorEqual.Click, cmdOperatorExponent.Click, cmdOperatorGreatThan.Click, cmdOperatorLessThan.Click, cmdOperatorMultiply.Click, _
                                                                   cmdOperatorNot.Click, cmdOperatorOr.Click, cmdOperatorSubstract.Click

        ' One handler serves every operator button, with sender identifying which one was clicked.
        ' SelectedText replaces any selected text in the formula box, or inserts at the caret when
        ' nothing is selected. Most operators are padded with spaces; the exponent is not.
        If sender Is cmdOperatorAdd Then
            Me.txtFormula.SelectedText = " + "
        ElseIf sender Is cmdOperatorAnd Then
            Me.txtFormula.SelectedText = " AND "
        ElseIf sender Is cmdOperatorBracket Then
            ' After " () " is inserted, the caret sits after the trailing blank. Moving it back 2
            ' places it between the parentheses, ready for the inner expression.
            Me.txtFormula.SelectedText = " () "
            Me.txtFormula.SelectionStart -= 2

        ElseIf sender Is cmdOperatorDivise Then
            Me.txtFormula.SelectedText = " / "

        ElseIf sender Is cmdOperatorEqual Then
            Me.txtFormula.SelectedText = " = "

        ElseIf sender Is cmdOperatorExponent Then
            Me.txtFormula.SelectedText = "^"

        ElseIf sender Is cmdOperatorGreatThan Then
            Me.txtFormula.SelectedText = " > "

        ElseIf sender Is cmdOperatorLessThan Then
            Me.txtFormula.SelectedText = " < "

        ElseIf sender Is cmdOperatorMultiply Then
            Me.txtFormula.SelectedText = " * "

        ElseIf sender Is cmdOperatorNot Then
            Me.txtFormula.SelectedText = " NOT "

        ElseIf sender Is cmdOperatorOr Then
            Me.txtFormula.SelectedText = " OR "

        ElseIf sender Is cmdOperatorSubstract Then
            Me.txtFormula.SelectedText = " - "

        End If
        ' Focus returns to the formula box so the user can keep typing after a button click.
        Me.txtFormula.Focus()

    End Sub
    '---------------------------------------------------------------------
    '
    ' Private method cboFunction_SelectedIndexChanged
    '
    '---------------------------------------------------------------------
    Private Sub cboFunction_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFunction.SelectedIndexChanged

        ' Refills the function list whenever a category is chosen, including the programmatic
        ' selection of index 0 when the form loads.
        Dim selectedGroup As FunctionGroup

        ' Ignores the -1 index raised when the combo has no selection.
        If Me.cboFunction.SelectedIndex = -1 Then Exit Sub

        ' Clears the signature of the previously selected function, which belongs to the old list.
        Me.lblFunctionLabel.Text = ""

        With Me.lstFunction.Items
            .Clear()

            selectedGroup = CType(Me.cboFunction.SelectedItem, FunctionGroup)
            ' Adds the group's stored entries in their sorted order; clearing first stops lists
            ' from different categories piling up.
            .AddRange(selectedGroup.FunctionList)

        End With

    End Sub
    '---------------------------------------------------------------------
    '
    ' Private method - lstFunction_DoubleClick
    '
    '---------------------------------------------------------------------
    Private Sub lstFunction_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstFunction.DoubleClick
        ' Guards against a double-click on empty list space with nothing selected.
        If Me.lstFunction.SelectedIndex = -1 Then Exit Sub

        ' Inserts the name with empty parentheses, e.g. "SUM()", replacing any selected formula
        ' text. The caret is then stepped back one place, so it lands inside the parentheses for
        ' the arguments.
        Me.txtFormula.SelectedText = CType(Me.lstFunction.SelectedItem, FormulaFunction).Text + "()"
        Me.txtFormula.SelectionStart -= 1
        Me.txtFormula.Focus()

    End Sub
    '---------------------------------------------------------------------
    '
    ' Private method - lstFunction_SelectedIndexChanged
    '
    '---------------------------------------------------------------------
    Private Sub lstFunction_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstFunction.SelectedIndexChanged

        ' Skips updates with no selection, such as when the list has just been cleared by a
        ' category change.
        If Me.lstFunction.SelectedIndex = -1 Then Exit Sub

        ' Shows the signature, e.g. "ROUND(value,places)", while the inserted text stays the bare
        ' name.
        Me.lblFunctionLabel.Text = CType(Me.lstFunction.SelectedItem, FormulaFunction).Label

    End Sub
    '---------------------------------------------------------------------
    '
    ' Private method - lstVariable_DoubleClick
    '
    '---------------------------------------------------------------------
    Private Sub lstVariable_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstVariable.DoubleClick

        ' Guards against a double-click with no variable selected.
        If Me.lstVariable.SelectedIndex = -1 Then Exit Sub

        ' Focus moves to the formula box before insertion, so the caret is back in the text box
        ' when the inserted label lands.
        Me.txtFormula.Focus()
        ' The list allows extended multi-selection, but SelectedItem gives only the first selected
        ' variable, so one label is inserted per double-click. SelectedText replaces any text
        ' selected in the formula box. A column still named by its letter goes in as its first-row
        ' reference (A1), the form FormulaIsValid leaves as it is for such columns.
        With CType(Me.lstVariable.SelectedItem, Variable)
            Me.txtFormula.SelectedText = If(.ColumnLabel.ToLower = Me.SheetView.GetColumnAutoText(.ColumnIndex).ToLower, Me.SheetView.GetColumnAutoText(.ColumnIndex) & "1", .ColumnLabel)
        End With

    End Sub
    '---------------------------------------------------------------------
    '
    ' Private method - AddFunction
    '
    '---------------------------------------------------------------------
    Private Function AddFunction() As Boolean
        ' Adds the groups in enum order, with All first. Each constructor builds and sorts its own
        ' function array at this point, so all catalogue lists are created once per form load.
        With Me.cboFunction
            .Items.Add(New FunctionGroup(FunctionType.All))
            .Items.Add(New FunctionGroup(FunctionType.DateTime))
            .Items.Add(New FunctionGroup(FunctionType.Engineering))
            .Items.Add(New FunctionGroup(FunctionType.Financial))
            .Items.Add(New FunctionGroup(FunctionType.Information))
            .Items.Add(New FunctionGroup(FunctionType.Logical))
            .Items.Add(New FunctionGroup(FunctionType.Lookup))
            .Items.Add(New FunctionGroup(FunctionType.Mathematic))
            .Items.Add(New FunctionGroup(FunctionType.Statistic))
            .Items.Add(New FunctionGroup(FunctionType.Text))

            ' Setting the index raises SelectedIndexChanged, which is what fills lstFunction on
            ' first display.
            .SelectedIndex = 0
        End With

    End Function

    '---------------------------------------------------------------------
    '
    ' Private method - frm_HelpRequested
    '
    '---------------------------------------------------------------------
    Private Sub frm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        ' Marking the event handled and opening the form's topic replaces the default help
        ' behaviour for the form.
        hlpevent.Handled = True
        STAT.ShowHelpTopic(Me, m_HelpTopic)
    End Sub
    '---------------------------------------------------------------------
    '
    ' Private method - lstFunction_HelpRequested
    '
    '---------------------------------------------------------------------
    Private Sub lstFunction_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles lstFunction.HelpRequested

        ' With no function selected, the event is left unhandled here.
        If Me.lstFunction.SelectedIndex = -1 Then Exit Sub

        hlpevent.Handled = True
        ' The "?" placeholder is replaced by the selected function's name, so SUM opens
        ' "FunctionSUM.html". That gives one help page per function.
        Dim FileName As String = "Function?.html"
        STAT.ShowHelpTopic(Me, FileName.Replace("?", CType(Me.lstFunction.SelectedItem, FormulaFunction).Text))
    End Sub
    '---------------------------------------------------------------------
    '
    ' Private method - lstVariable_HelpRequested
    '
    '---------------------------------------------------------------------
    Private Sub lstVariable_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles lstVariable.HelpRequested
        ' Always opens the variable-selection topic, whatever is selected in the list.
        hlpevent.Handled = True
        STAT.ShowHelpTopic(Me, m_HelpTopicSelectVariable)
    End Sub
#End Region

End Class
