' Runs Bowker's symmetry test on every pairing of a row variable with a column variable picked in
' the dialog, reading category values from the active sheet of the active workbook window. The OK
' handler first validates the choices and writes a header into a scratch RichTextBox. For each
' pair it then counts a square contingency table, checks its margins, and computes the Bowker
' statistic with optional association measures. All text is appended to the chosen report window
' at the end. A pair whose table fails a check gets an error block and is skipped, and the other
' pairs still run.
Option Strict Off
Option Explicit On 

Imports GaldaNex.Library.RichText

Partial Public Class frmChi2Bowker
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Validates the inputs first and returns without any output when a check fails, leaving the
    ''' dialog open. All report text is gathered in objRich and copied into the report in a single
    ''' step at the end, so an exception raised during the analysis adds nothing to the report.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        '------------------------------------------------------------------------------------------
        'Vérification de la licence
        If VST.CurrentLicense.Expired Then Exit Sub

        'Déclaration des objets
        '------------------------------------------------------------------------------------------
        Dim vsp As FarPoint.Win.Spread.SheetView = CType(fMainForm.ActiveMdiChild, GaldaNex.Win.frmBook).vspBook.ActiveSheet
        ' The same child form is kept in bookForm so the Finally block can resume the layout
        ' suspended below, even though vsp is reassigned and later cleared.
        Dim bookForm As GaldaNex.Win.frmBook = CType(fMainForm.ActiveMdiChild, GaldaNex.Win.frmBook)

        ' Loop variables shared by the validation loops, the variable listing and the nested
        ' analysis loops; in the analysis each RowVariable is paired with each ColumnVariable, so
        ' m row and n column variables produce m*n result sections.
        Dim ColumnVariable As Variable
        Dim RowVariable As Variable

        Dim Row, RowCount As Integer
        ' Jagged count table sized one larger than the category counts in each dimension: the
        ' extra last row and column hold the marginal totals, and the corner cell holds the grand
        ' total N.
        Dim Obs()() As Integer
        ' dGammaPhi accumulates the Pearson chi-square used by the association measures, while
        ' dChi2 holds the Bowker statistic and is later overwritten with the critical value.
        Dim dGammaPhi, dLevel, dChi2, dPValue As Double
        Dim nDigitsAfterDecimal As Integer
        Dim dCramer, dContingency, dChi2Coefficient, dPhi As Double
        Dim tLeadingDigit As Microsoft.VisualBasic.TriState
        Dim tNegativeNumbers As Microsoft.VisualBasic.TriState
        Dim tGroupDigits As Microsoft.VisualBasic.TriState

        Dim RowIndex As Integer
        Dim ColumnIndex As Integer
        Dim ColumnVariableColumnIndex As Integer
        Dim RowVariableColumnIndex As Integer
        ' Category level strings of each variable; a value's position in these arrays is its row
        ' or column index in Obs.
        Dim ColumnVariableCategoryIndex As String()
        Dim ColumnVariableCategoryCount As Integer
        Dim RowVariableCategoryIndex As String()
        Dim RowVariableCategoryCount As Integer
        Dim SignificanceTest As Boolean
        Dim objRich As System.Windows.Forms.RichTextBox
        Dim sMsg, SignMsg As String

        '------------------------------------------------------------------------------------------
        'Vérifie qu'au moins une variable a été sélectionnée
        If Me.lstRowCategoryList.Items.Count = 0 Then
            ' On a missing selection the first tab is shown and the empty list is focused and
            ' highlighted before the message, so the user sees which list needs items.
            Me.tabOptions.SelectedTab = Me.tabOptions.TabPages(0)
            Me.lstRowCategoryList.Focus()
            ActivateTimer(lstRowCategoryList)
            MsgBox(mainres.GetString("select.one.atleast"), MsgBoxStyle.Critical)
            Exit Sub
        ElseIf Me.lstColumnCategoryList.Items.Count = 0 Then
            Me.tabOptions.SelectedTab = Me.tabOptions.TabPages(0)
            Me.lstColumnCategoryList.Focus()
            ActivateTimer(lstColumnCategoryList)
            MsgBox(mainres.GetString("select.one.atleast"), MsgBoxStyle.Critical)
            Exit Sub
        End If

        'Vérifie que le niveau de signification est dans l'intervalle [0,1]
        If CVal(txtLevel.Text) < 0 Or CVal(txtLevel.Text) > 1 Then
            ' A level outside [0,1] cannot serve as the significance level in the p-value
            ' comparison, so the statistics tab is opened with the field selected for correction.
            tabOptions.SelectedTab = tbpStatistic
            txtLevel.Focus()
            txtLevel.SelectAll()
            ActivateTimer(txtLevel, Nothing)
            MsgBox(mainres.GetString("value.nonvalid"), MsgBoxStyle.Information)
            Exit Sub
        End If

        'Vérifie que toutes les variables sélectionnées contiennent minimum une variable catégorielle non vide
        For Each RowVariable In lstRowCategoryList.Items
            ' Each selected variable is checked in turn; the first empty one is selected in its
            ' list and the handler exits, so later variables are not checked in that run.
            If RowVariable.IsEmpty Then
                tabOptions.SelectedTab = tabOptions.TabPages(0)
                lstRowCategoryList.SelectedItem = RowVariable
                ActivateTimer(Me.lstRowCategoryList)
                MsgBox(mainres.GetString("variable.is.empty"), MsgBoxStyle.Critical)
                Exit Sub
            End If
        Next
        For Each ColumnVariable In lstColumnCategoryList.Items
            If ColumnVariable.IsEmpty Then
                tabOptions.SelectedTab = tabOptions.TabPages(0)
                lstColumnCategoryList.SelectedItem = ColumnVariable
                ActivateTimer(Me.lstColumnCategoryList)
                MsgBox(mainres.GetString("variable.is.empty"), MsgBoxStyle.Critical)
                Exit Sub
            End If
        Next

        'Exécution du code
        '------------------------------------------------------------------------------------------
        Try
            ' The wait cursor covers the whole computation; any exception is routed to SetMessage
            ' in the Catch block.
            Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

            'On crée un objet RichTextBox provisoire pour ensuite le copier dans le rapport de sortie
            'ou la boîte de dialogue pour le rapport temporaire. Ceci permet notamment de copier les tabulations.
            objRich = New RichTextBox
            fMainForm.stbMain.Panels("cbtStatusMsg").Text = Me.Text.Trim.ToUpper & " running..."

            ' Layout of the spreadsheet control is suspended during the reads below and resumed
            ' only in the Finally block, so it is restored on every exit path from the Try.
            CType(fMainForm.ActiveMdiChild, GaldaNex.Win.frmBook).vspBook.SuspendLayout()

            'Format pour les nombres
            nDigitsAfterDecimal = cboDigitsAfterDecimal.SelectedIndex - 1
            ' The first entry of the digits combo yields -1, which FormatNumber treats as the
            ' regional default number of decimals; the following three settings supply the
            ' TriState arguments passed to every FormatNumber call below.
            tLeadingDigit = CType(cboLeadingDigit.SelectedItem, FormatSetting).Constant
            tGroupDigits = CType(cboGroupDigits.SelectedItem, FormatSetting).Constant
            tNegativeNumbers = CType(cboNegativeNumbers.SelectedItem, FormatSetting).Constant

            'Création de l'objet contenant les fonctions de distribution de probabilité
            Dim x As New EntisoftTools2_0.MathProbabilityClass

            'Charge le niveau de signification
            dLevel = CVal(txtLevel.Text)

            'Ecriture de l'en-tête dans la boîte de dialogue pour le rapport temporaire et dans le rapport de sortie s'il est actif
            With objRich
                'Highlight tab stops in output page
                If cboTabStop.Items.Count > 0 Then .LoadFile(GaldaNex.Library.RichText.VST.TabStopConvert(Me.cboTabStop))

                'Ecriture de l'en-tête
                .SelectedText = "¤" & vbCrLf
                ' The optional log header from STAT is written only when the matching VST option
                ' is on.
                If VST.optLogVSTHeader Then .SelectedText = STAT.SetLogHeader & vbCrLf
                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = ">>>>>>>>>>>>>>>>  " & Me.Text.ToUpper & "  <<<<<<<<<<<<<<<<"
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                .SelectedText = vbCrLf & vbCrLf
                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                ' The title line is written only when the user entered one; otherwise the bold
                ' font set just above carries over to the data book label.
                If txtTitle.Text <> "" Then
                    .SelectedText = mainres.GetString("dialog.title")
                    .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                    .SelectedText = txtTitle.Text & vbCrLf
                End If
                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = mainres.GetString("dialog.databook")
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                ' The data book name and sheet name are read from the active child window at this
                ' point, the same source vsp is taken from.
                .SelectedText = CType(fMainForm.ActiveMdiChild, frmBook).FileName & vbCrLf
                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = mainres.GetString("dialog.activesheet")
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                .SelectedText = CType(fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet.SheetName & vbCrLf

                'Ecriture de la ou les variables sélectionnées
                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = mainres.GetString("dialog.variable.selected") & vbCrLf
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                Dim txtVariableSelected As String = ""
                ' Row variables are listed with one tab and column variables with two, so the
                ' report shows the two roles at different indents.
                For Each RowVariable In Me.lstRowCategoryList.Items
                    txtVariableSelected &= vbTab & RowVariable.ColumnLabel & vbCrLf
                Next
                For Each ColumnVariable In Me.lstColumnCategoryList.Items
                    txtVariableSelected &= vbTab & vbTab & ColumnVariable.ColumnLabel & vbCrLf
                Next
                .SelectedText = txtVariableSelected
                txtVariableSelected = ""
            End With
            'On calcule le nbre de lignes à analyser (lignes non-vides).  
            'Il faut imposer vsp à nouveau car il peut avoir changé (suite aux endroits où on l'a modifiée,
            'par exemple pour le calcul des rangs).
            vsp = CType(fMainForm.ActiveMdiChild, GaldaNex.Win.frmBook).vspBook.ActiveSheet
            ' RowCount is one past the last row holding data, so the loop below reads every row up
            ' to that last one; blank rows in between are read too and are only dropped if their
            ' values match no level.
            RowCount = vsp.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1

            'Boucle principale
            '------------------------------------------------------------------------------------------
            For Each RowVariable In lstRowCategoryList.Items

                'Colonne dans VSPBOOK de la variable dont on a sélectionné la cellule
                RowVariableColumnIndex = RowVariable.ColumnIndex

                'Load the CategoryIndex() and CountCategories
                RowVariableCategoryIndex = RowVariable.Levels
                ' Row variable levels are loaded once per row variable and reused for every column
                ' variable it is paired with.
                RowVariableCategoryCount = RowVariableCategoryIndex.Length

                For Each ColumnVariable In lstColumnCategoryList.Items

                    'Colonne dans VSPBOOK de la variable dont on a sélectionné la cellule
                    ColumnVariableColumnIndex = ColumnVariable.ColumnIndex

                    'Load the CategoryIndex() and CountCategories
                    ColumnVariableCategoryIndex = ColumnVariable.Levels
                    ColumnVariableCategoryCount = ColumnVariableCategoryIndex.Length

                    'Dimension and initialization
                    ReDim Obs(RowVariableCategoryCount)
                    ' ReDim on each inner array gives fresh zeroed counts, so nothing carries over
                    ' from the previous pair. For two 3-level variables Obs becomes 4 by 4, with
                    ' indices 0 to 2 for counts and 3 for totals.
                    For RowIndex = 0 To RowVariableCategoryCount
                        ReDim Obs(RowIndex)(ColumnVariableCategoryCount)
                    Next RowIndex
                    sMsg = ""

                    'Expected Hypothesis
                    SignMsg = mainres.GetString("test.hypothesis.null.text.4")

                    'Ecriture dans le rapport de sortie
                    With objRich
                        ' The section header for each pair is written before the square-table
                        ' check, so even a skipped pair shows its name and null hypothesis in the
                        ' report.
                        .SelectedText = vbCrLf & vbCrLf & Me.Text.Trim & mainres.GetString("out.for")
                        .SelectedText = RowVariable.ColumnLabel & " vs " & ColumnVariable.ColumnLabel
                        .SelectedText = New String("-", 80) & vbCrLf
                        .SelectedText = mainres.GetString("test.hypothesis.null") & SignMsg
                    End With

                    'Vérifie que la table de contingence est carrée
                    If RowVariableCategoryCount <> ColumnVariableCategoryCount Then
                        ' Bowker's test compares each cell with its mirror across the diagonal,
                        ' which needs a k by k table; a pair whose level counts differ gets an
                        ' error block and jumps to SkipTest, moving on to the next column
                        ' variable.
                        sMsg = vbCrLf & New String("*", 15) & " ERROR " & New String("*", 15) & vbCrLf
                        sMsg &= mainres.GetString("test.chi2.bowker.nxn")
                        objRich.SelectedText = sMsg & vbCrLf & vbCrLf
                        sMsg = ""
                        GoTo SkipTest
                    End If

                    'Départ de la première boucle - boucle sur les lignes
                    For Row = 0 To RowCount - 1

                        'Index pour la lligne et la colonne
                        RowIndex = Array.IndexOf(RowVariableCategoryIndex, CStr(vsp.GetValue(Row, RowVariableColumnIndex)))
                        ' Array.IndexOf looks up the cell text among the levels and returns -1 for
                        ' a value matching no level; such rows are left out, so the table only
                        ' counts rows where both variables have a known level.
                        ColumnIndex = Array.IndexOf(ColumnVariableCategoryIndex, CStr(vsp.GetValue(Row, ColumnVariableColumnIndex)))

                        If Not ((RowIndex = -1) Or (ColumnIndex = -1)) Then Obs(RowIndex)(ColumnIndex) += 1

                    Next Row

                    'Marginal sums
                    '------------------------------------------------------------------------------------------
                    'Calculs des sommes marginales et total général
                    For RowIndex = 0 To RowVariableCategoryCount - 1
                        For ColumnIndex = 0 To ColumnVariableCategoryCount - 1
                            ' Each cell adds into its row total, its column total and the grand
                            ' total in one pass, so all margins sum to the same N.
                            Obs(RowIndex)(ColumnVariableCategoryCount) += Obs(RowIndex)(ColumnIndex)
                            Obs(RowVariableCategoryCount)(ColumnIndex) += Obs(RowIndex)(ColumnIndex)
                            Obs(RowVariableCategoryCount)(ColumnVariableCategoryCount) += Obs(RowIndex)(ColumnIndex)
                        Next
                    Next

                    'Vérifie que les sommes marginales sont non nulles (en ligne) !!!
                    '------------------------------------------------------------------------------------------
                    For RowIndex = 0 To RowVariableCategoryCount - 1
                        ' A zero row total would make expected counts below zero and cause
                        ' division by zero, so the pair is reported with the offending level and
                        ' skipped; the next loop does the same for column totals.
                        If Obs(RowIndex)(ColumnVariableCategoryCount) = 0 Then
                            sMsg = vbCrLf & New String("*", 15) & " ERROR " & New String("*", 15) & vbCrLf
                            sMsg &= mainres.GetString("crosstab.nul.total") & vbCrLf
                            sMsg &= "Variable: " & RowVariable.ColumnLabel & vbCrLf
                            sMsg &= mainres.GetString("out.level") & RowVariableCategoryIndex(RowIndex)
                            objRich.SelectedText = sMsg & vbCrLf & vbCrLf
                            sMsg = ""
                            GoTo SkipTest
                        End If
                    Next
                    'Vérifie que les sommes marginales sont non nulles (en colonne) !!!
                    '------------------------------------------------------------------------------------------
                    For ColumnIndex = 0 To ColumnVariableCategoryCount - 1
                        If Obs(RowVariableCategoryCount)(ColumnIndex) = 0 Then
                            sMsg = vbCrLf & New String("*", 15) & " ERROR " & New String("*", 15) & vbCrLf
                            sMsg &= mainres.GetString("crosstab.nul.total") & vbCrLf
                            sMsg &= "Variable: " & ColumnVariable.ColumnLabel & vbCrLf
                            sMsg &= mainres.GetString("out.level") & ColumnVariableCategoryIndex(ColumnIndex)
                            objRich.SelectedText = sMsg & vbCrLf & vbCrLf
                            sMsg = ""
                            GoTo SkipTest
                        End If
                    Next

                    'Test stats
                    '------------------------------------------------------------------------------------------
                    dGammaPhi = 0
                    ' Pearson chi-square over all cells, using expected count rowTotal*colTotal/N.
                    ' Example: N=100, row total 40 and column total 50 give E=20; an observed 30
                    ' adds (30-20)^2/20 = 5.
                    For RowIndex = 0 To RowVariableCategoryCount - 1
                        For ColumnIndex = 0 To ColumnVariableCategoryCount - 1
                            dChi2Coefficient = Obs(RowIndex)(ColumnIndex) - CDbl(Obs(RowIndex)(ColumnVariableCategoryCount)) * _
                                               Obs(RowVariableCategoryCount)(ColumnIndex) / Obs(RowVariableCategoryCount)(ColumnVariableCategoryCount)
                            dGammaPhi = dGammaPhi + dChi2Coefficient * _
                                        dChi2Coefficient / (CDbl(Obs(RowIndex)(ColumnVariableCategoryCount)) * _
                                        Obs(RowVariableCategoryCount)(ColumnIndex) / Obs(RowVariableCategoryCount)(ColumnVariableCategoryCount))
                        Next
                    Next
                    dChi2 = 0
                    ' Bowker statistic summed over each cell above the diagonal and its mirror:
                    ' (n_ij - n_ji)^2/(n_ij + n_ji). Example: n01=5 and n10=1 add 16/6, about
                    ' 2.667. Pairs with both counts zero add nothing, which also avoids dividing
                    ' by zero.
                    For RowIndex = 0 To RowVariableCategoryCount - 2
                        For ColumnIndex = RowIndex + 1 To ColumnVariableCategoryCount - 1
                            dChi2Coefficient = Obs(RowIndex)(ColumnIndex) - Obs(ColumnIndex)(RowIndex)
                            If (Obs(RowIndex)(ColumnIndex) + Obs(ColumnIndex)(RowIndex)) > 0 Then dChi2 = dChi2 + dChi2Coefficient * dChi2Coefficient / (Obs(RowIndex)(ColumnIndex) + Obs(ColumnIndex)(RowIndex))
                        Next
                    Next

                    'Count Observed
                    If Me.chkCountObserved.Checked Then
                        ' The observed table is printed with column levels as headers, one line
                        ' per row level ending in its total, and a closing Total line with the
                        ' column totals and N.
                        With objRich
                            .SelectedText = vbCrLf & vbCrLf
                            .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                            .SelectedText = mainres.GetString("crosstab.count.observed") & vbCrLf
                        End With

                        sMsg = ""
                        For ColumnIndex = 0 To ColumnVariableCategoryCount - 1
                            sMsg &= vbTab & ColumnVariableCategoryIndex(ColumnIndex)
                        Next
                        sMsg &= vbTab & "Total" & vbCrLf
                        For RowIndex = 0 To RowVariableCategoryCount - 1
                            sMsg = sMsg & RowVariableCategoryIndex(RowIndex)
                            For ColumnIndex = 0 To ColumnVariableCategoryCount - 1
                                sMsg &= vbTab & CStr(Obs(RowIndex)(ColumnIndex))
                            Next
                            sMsg &= vbTab & CStr(Obs(RowIndex)(ColumnVariableCategoryCount)) & vbCrLf
                        Next
                        sMsg &= "Total"
                        For ColumnIndex = 0 To ColumnVariableCategoryCount - 1
                            sMsg &= vbTab & CStr(Obs(RowVariableCategoryCount)(ColumnIndex))
                        Next
                        sMsg &= vbTab & CStr(Obs(RowVariableCategoryCount)(ColumnVariableCategoryCount))
                        objRich.SelectedText = sMsg & vbCrLf & vbCrLf
                        sMsg = ""
                    End If

                    'Ecriture des options choisies par l'utilisateur
                    '-----------------------------------------------------------------------------------------
                    If (Me.chkStatContingency.Checked = True Or Me.chkStatCramer.Checked = True Or _
                        Me.chkStatKappa.Checked = True Or Me.chkStatPhi.Checked) Then
                        With objRich
                            .SelectedText = vbCrLf & vbCrLf
                            .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                            .SelectedText = mainres.GetString("test.stat.asso") & vbCrLf
                            .SelectionFont = New Font(.SelectionFont, FontStyle.Italic)
                            .SelectedText = vbTab & mainres.GetString("test.stat.asso.value") & vbCrLf

                            ' The 2x2 branch computes (ad-bc) over the square root of the product
                            ' of the four margins, read from index 2, the total slot for two
                            ' levels, so the result keeps the sign of ad-bc. Larger tables use
                            ' sqrt(chi-square/N/(min(r,c)-1)); a 3x3 table with chi-square 20 and
                            ' N 100 gives sqrt(0.1), about 0.316.
                            If Me.chkStatCramer.Checked = True Then
                                If RowVariableCategoryCount = 2 And ColumnVariableCategoryCount = 2 Then
                                    dCramer = (CDbl(Obs(0)(0)) * Obs(1)(1) - CDbl(Obs(0)(1)) * Obs(1)(0)) / Math.Sqrt(CDbl(Obs(0)(2)) * Obs(1)(2) * Obs(2)(0) * Obs(2)(1))
                                Else
                                    dCramer = Math.Sqrt(dGammaPhi / Obs(RowVariableCategoryCount)(ColumnVariableCategoryCount) / CDbl(IIf(RowVariableCategoryCount < ColumnVariableCategoryCount, _
                                              RowVariableCategoryCount - 1, ColumnVariableCategoryCount - 1)))
                                End If
                                sMsg = sMsg & mainres.GetString("test.stat.asso.cramer") & vbTab & _
                                    FormatNumber(dCramer, nDigitsAfterDecimal, tLeadingDigit, tNegativeNumbers, tGroupDigits) & vbCrLf
                            End If
                            ' Phi uses the same signed 2x2 formula; otherwise it is
                            ' sqrt(chi-square/N), without the dimension correction applied for
                            ' Cramer.
                            If Me.chkStatPhi.Checked = True Then
                                If RowVariableCategoryCount = 2 And ColumnVariableCategoryCount = 2 Then
                                    dPhi = (CDbl(Obs(0)(0)) * Obs(1)(1) - CDbl(Obs(0)(1)) * Obs(1)(0)) / Math.Sqrt(CDbl(Obs(0)(2)) * Obs(1)(2) * Obs(2)(0) * Obs(2)(1))
                                Else
                                    dPhi = Math.Sqrt(dGammaPhi / Obs(RowVariableCategoryCount)(ColumnVariableCategoryCount))
                                End If
                                sMsg = sMsg & mainres.GetString("test.stat.asso.phi") & vbTab & _
                                   FormatNumber(dPhi, nDigitsAfterDecimal, tLeadingDigit, tNegativeNumbers, tGroupDigits) & vbCrLf
                            End If
                            If Me.chkStatContingency.Checked = True Then
                                ' Contingency coefficient sqrt(chi-square/(chi-square+N)); with
                                ' chi-square 25 and N 100 it is sqrt(0.2), about 0.447.
                                dContingency = Math.Sqrt(dGammaPhi / (dGammaPhi + Obs(RowVariableCategoryCount)(ColumnVariableCategoryCount)))
                                sMsg = sMsg & mainres.GetString("test.stat.asso.contingence") & vbTab & _
                                    FormatNumber(dContingency, nDigitsAfterDecimal, tLeadingDigit, tNegativeNumbers, tGroupDigits) & vbCrLf
                            End If
                            If Me.chkStatKappa.Checked = True Then
                                ' Kappa reads the diagonal cells Obs(i)(i), so it needs a square
                                ' table.
                                If RowVariableCategoryCount = ColumnVariableCategoryCount Then
                                    Dim SumDiag, SumMarg As Double
                                    SumDiag = 0
                                    SumMarg = 0
                                    For RowIndex = 0 To RowVariableCategoryCount - 1
                                        SumDiag = SumDiag + Obs(RowIndex)(RowIndex)
                                        SumMarg = SumMarg + CDbl(Obs(RowIndex)(ColumnVariableCategoryCount)) * _
                                                            Obs(RowVariableCategoryCount)(RowIndex)
                                    Next
                                    ' Observed agreement po is the diagonal sum over N, and chance
                                    ' agreement pe is the sum of rowTotal_i*colTotal_i over N
                                    ' squared; kappa is (po-pe)/(1-pe). With N=50, a diagonal of
                                    ' 40 and pe 0.5, po is 0.8 and kappa 0.6. The result is stored
                                    ' in dContingency, whose earlier value has already been
                                    ' formatted into sMsg.
                                    SumDiag = SumDiag / Obs(RowVariableCategoryCount)(ColumnVariableCategoryCount)
                                    SumMarg = SumMarg / Obs(RowVariableCategoryCount)(ColumnVariableCategoryCount) / Obs(RowVariableCategoryCount)(ColumnVariableCategoryCount)
                                    dContingency = (SumDiag - SumMarg) / (1 - SumMarg)
                                    sMsg = sMsg & mainres.GetString("test.stat.asso.kappa") & vbTab & _
                                FormatNumber(dContingency, nDigitsAfterDecimal, tLeadingDigit, tNegativeNumbers, tGroupDigits) & vbCrLf
                                Else
                                    sMsg = sMsg & mainres.GetString("test.stat.asso.kappa") & vbTab & "***** " & mainres.GetString("test.stat.asso.kappa.error") & vbCrLf

                                End If

                            End If
                            ' All selected measures are gathered in sMsg and written in one call
                            ' after the bold heading and italic caption.
                            .SelectedText = sMsg & vbCrLf & vbCrLf
                            sMsg = ""
                        End With
                    End If

                    'Fin des calculs - Ecriture des résultats dans le rapport de sortie
                    With objRich
                        .SelectedText = vbCrLf & vbCrLf
                        .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                        .SelectedText = Me.Text & vbCrLf
                        .SelectedText = vbTab & RowVariable.ColumnLabel & " - " & ColumnVariable.ColumnLabel & vbCrLf
                    End With
                    sMsg = ""

                    'Statistique de Bowker
                    sMsg = sMsg & mainres.GetString("test.nb") & vbTab & CStr(Obs(RowVariableCategoryCount)(ColumnVariableCategoryCount)) & vbCrLf
                    sMsg = sMsg & mainres.GetString("test.stat.bowker") & vbTab & _
                        FormatNumber(dChi2, nDigitsAfterDecimal, tLeadingDigit, tNegativeNumbers, tGroupDigits) & vbCrLf
                    ' Degrees of freedom are k(k-1)/2, the number of off-diagonal cell pairs; a
                    ' 3-level table gives 3. The / operator makes this a Double.
                    sMsg = sMsg & mainres.GetString("test.df") & vbTab & CStr((RowVariableCategoryCount * (RowVariableCategoryCount - 1)) / 2) & vbCrLf
                    ' The p-value is one minus the ChiSquareCDF result at the Bowker statistic and
                    ' those degrees of freedom; the null hypothesis is rejected only when it falls
                    ' strictly below the chosen level.
                    dPValue = 1 - CDbl(x.ChiSquareCDF(dChi2, (RowVariableCategoryCount * (RowVariableCategoryCount - 1)) / 2))
                    SignificanceTest = (dPValue < dLevel)
                    sMsg = sMsg & mainres.GetString("test.p-value") & vbTab & _
                        FormatNumber(dPValue, nDigitsAfterDecimal, tLeadingDigit, tNegativeNumbers, tGroupDigits) & vbCrLf
                    ' FormatPercent with zero decimals shows a level of 0.05 as 5%.
                    sMsg = sMsg & mainres.GetString("test.alpha") & vbTab & FormatPercent(dLevel, 0) & vbCrLf
                    ' dChi2 is reused for the critical value from ChiSquareInverse at 1 minus the
                    ' level; this must stay after the p-value line, which still needs the
                    ' statistic.
                    dChi2 = x.ChiSquareInverse(1 - dLevel, (RowVariableCategoryCount * (RowVariableCategoryCount - 1)) / 2)
                    sMsg = sMsg & mainres.GetString("test.critical.ch2") & vbTab & _
                        FormatNumber(dChi2, nDigitsAfterDecimal, tLeadingDigit, tNegativeNumbers, tGroupDigits) & vbCrLf
                    ' IIf returns Object, so ToString turns the chosen resource key back into a
                    ' string for GetString.
                    sMsg = sMsg & "Conclusion" & vbTab & mainres.GetString(IIf(SignificanceTest, "test.hypothesis.reject", "test.hypothesis.accept").ToString) & vbCrLf
                    ' Literal \n sequences in the resource text are replaced by real line breaks
                    ' before the level is appended.
                    If SignificanceTest Then sMsg = sMsg & vbTab & mainres.GetString("crosstab.conclusion").Replace("\n", vbCrLf) & FormatPercent(dLevel, 0) & mainres.GetString("test.level") & vbCrLf
                    objRich.SelectedText = sMsg

                    sMsg = ""

' Target of the GoTo statements for pairs that fail a check; it sits just before Next, so the loop
' continues with the next column variable.
SkipTest:
                Next
            Next

            'Nettoyage - Met à Nothing pour libérer la mémoire
            vsp = Nothing

            ' A final line break separates this run from whatever is appended to the report next.
            objRich.SelectedText = vbCrLf

            'Détermine la boîte de dialogue utilisée pour produire le rapport
            Report = CType(Me.cboWindow.SelectedItem, XData).Data

            'Si l'utilisateur défini dlgReport = Nothing dans l'UI, cela signifie qu'il choisit le rapport processus temporaire
            If Report Is Nothing Then Report = fMainForm.NewReport(False)

            With Report

                'Ecriture des résultats dans le rapport de sortie dans le cas où le rapport est actif
                If VST.optReportRTF = True Then
                    'Copy all rich text and paste into output window
                    objRich.SelectionStart = 0 : objRich.SelectionLength = Len(objRich.Rtf)
                    ' In RTF mode all text is selected and given left and right indents derived
                    ' from the report's LeftMargin before the whole RTF is copied, so the block
                    ' keeps its fonts and tab stops.
                    objRich.SelectionIndent = CType(567 * .LeftMargin / 10, Short)
                    objRich.SelectionRightIndent = CType(567 * .LeftMargin / 10, Short)

                    ' Both modes insert at the end of the report so earlier output stays in place;
                    ' the plain-text branch drops all formatting.
                    .rtfReport.SelectionStart = .rtfReport.TextLength
                    .rtfReport.SelectedRtf = objRich.Rtf
                Else
                    'Copy all text and paste into output window
                    .rtfReport.SelectionStart = .rtfReport.TextLength
                    .rtfReport.SelectedText = objRich.Text
                End If
                ' ChangeMade marks the report as modified after the insertion.
                .ChangeMade = True
            End With

            'Play a sound
            If VST.optNotificationNewReport Then PlaySound(VST.gsNotificationNewReport, 1, 3)

            'Ferme la boîte de dialogue
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()

        Catch ex As Exception
            ' Errors are passed to SetMessage instead of propagating, and the Finally block still
            ' resumes layout, disposes objRich and closes the dialog.
            SetMessage(ex)
        Finally
            ' Resumes layout through bookForm captured at the start, pairing the SuspendLayout
            ' call made inside the Try.
            bookForm.vspBook.ResumeLayout()
            If objRich IsNot Nothing Then objRich.Dispose()
            'Ferme la boîte de dialogue
            Me.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Cancel closes the dialog without running anything or touching the report.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
End Class
