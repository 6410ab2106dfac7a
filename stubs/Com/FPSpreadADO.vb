' Stands in for the enumerations of FPSpreadADO, the type library of the old Spread ActiveX control
' (FarPoint Spread 3/6, fpSpreadADO), as far as the data-book converter (frmConvertDataSheet) reads
' them. Only the constants the program uses (and TypeNumberNegStyleSigned, the default); in the text files that AxfpSpread.LoadFromFile reads,
' a setting may give the constant's name or its number here.
Namespace FPSpreadADO

    Public Enum CellTypeConstants
        CellTypeDate = 0
        CellTypeEdit = 1
        CellTypeFloat = 2
        CellTypeInteger = 3
        CellTypeTime = 6
        CellTypeComboBox = 8
        CellTypeCurrency = 12
        CellTypeNumber = 13
        CellTypePercent = 14
    End Enum

    Public Enum TypeHAlignConstants
        TypeHAlignLeft = 0
        TypeHAlignRight = 1
        TypeHAlignCenter = 2
    End Enum

    Public Enum TypeVAlignConstants
        TypeVAlignTop = 0
        TypeVAlignBottom = 1
        TypeVAlignCenter = 2
    End Enum

    Public Enum TypeEditCharCaseConstants
        TypeEditCharCaseLower = 0
        TypeEditCharCaseNoChange = 1
        TypeEditCharCaseUpper = 2
    End Enum

    Public Enum TypeEditCharSetConstants
        TypeEditCharSetASCII = 0
        TypeEditCharSetAlpha = 1
        TypeEditCharSetNumeric = 2
        TypeEditCharSetDBCS = 3
    End Enum

    Public Enum TypeLeadingZeroConstants
        TypeLeadingZeroBlank = 0
        TypeLeadingZeroNo = 1
        TypeLeadingZeroYes = 2
    End Enum

    Public Enum TypeNumberNegStyleConstants
        TypeNumberNegStyleSigned = 0
        TypeNumberNegStyleSignedSep = 1
        TypeNumberNegStyleDisplayedAsRed = 2
        TypeNumberNegStyleLeftParens = 3
        TypeNumberNegStyleLeftParensSep = 4
        TypeNumberNegStyleLeftParensRed = 5
        TypeNumberNegStyleLeftParensRedSep = 6
    End Enum

    Public Enum TypePercentNegStyleConstants
        TypePercentNegStyleLeadingSign = 0
        TypePercentNegStyleTrailingSign = 1
        TypePercentNegStyleLeftParens = 2
        TypePercentNegStyleLeadingSignRed = 3
        TypePercentNegStyleTrailingSignRed = 4
        TypePercentNegStyleLeftParensRed = 5
        TypePercentNegStyleLeadingSignSpace = 6
        TypePercentNegStyleTrailingSignSpace = 7
        TypePercentNegStyleUnSigned = 8
    End Enum

End Namespace
