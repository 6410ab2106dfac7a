' The editions and releases a GaldaNex licence is issued for (callers: VST.vb, frmMain.ToolClick.vb,
' frmMain.FormEvents.vb, frmRegister.vb).
Namespace CODE

    Public Enum VSTEdition
        Entreprise
        Suite
        ActiveX
        Pro
        Advanced
        Standard
        Lab
    End Enum

    ''' <summary>
    ''' Standard is the 0 member: frmRegister compares a field that was never set with it.
    ''' </summary>
    Public Enum VSTRelease
        Standard
        Release_2005
        Any
        BuyNow
    End Enum

End Namespace
