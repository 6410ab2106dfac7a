' Drives a chart-building wizard over the active workbook sheet. Load fills the option combos with
' localized XData entries and one Variable per used sheet column. It also captures the preview
' chart as m_DefaultChartString. Picking a type fills the subtype slots, and picking a subtype
' rebuilds the preview through ChangeChartType, which always starts from that saved string. Next
' and Back move through the tabs, and each tab either rebuilds the chart or lists chart elements
' for the property grid. The flags m_Loading and m_Exit let handlers set controls in code without
' setting off each other's redraws.
Option Explicit On
Option Strict On

Imports C1.Win.C1Chart
Imports FarPoint.Win.Spread
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win

Imports GaldaNex.Email
Imports GaldaNex.RichText
Imports GaldaNex.Registration

Partial Public Class frmChartWizard
    Inherits System.Windows.Forms.Form
    
    ''' <summary>
    ''' Both Activated and Shown clear m_Loading, so the checkbox and radio handlers ignore the
    ''' values set during Load and respond only once the form is on screen.
    ''' </summary>
    Private Sub frmChartWizard_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated, Me.Shown
        m_Loading = False
    End Sub

    Private Sub frmChartWizard_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim IRow As Integer

        Dim col As FarPoint.Win.Spread.Column
        
        ' Load assumes the active MDI child is a frmBook. Any other form makes the cast fail. S is
        ' shared by every Variable built below.
        Dim S As Sheet = New Sheet(CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet, _
                                   CType(VST.fMainForm.ActiveMdiChild, frmBook))

        ' Sample data is filled in before the chart is saved to a string. That way every later
        ' ChangeChartType call restores a preview that already holds points.
        Call InitializeDataChart()
        m_DefaultChartString = chtChart.SaveChartToString

		' The array spans indexes 0 to 100. Subtype 29 is flagged so
		' lvwChartType_SelectedIndexChanged skips it when it fills the subtype slots.
		ReDim m_ExcludeChartSubType(100)
        m_ExcludeChartSubType(29) = True

		m_Text = Me.Text

        ' The nine blank items are fixed slots that the type handler rewrites in place. Its loops
        ' address slots 0 to 8, so a type can offer at most nine visible subtypes.
        With lvwChartSubType
            .SmallImageList = ilsChartSubType
            .View = View.List
            For IRow = 1 To 9
                .Items.Add(" ", -1)
            Next
        End With
        ' The form starts with the first type and the first subtype slot selected. cmdNext_Click
        ' refuses to move until the subtype handler has accepted a slot and enabled cmdFinish.
        lvwChartType.Items(0).Selected = True
        lvwChartSubType.Items(0).Selected = True

        ' With DisplayMember set to "Text", each combo shows the Text property of its XData or
        ' Variable items rather than their ToString.
        cboChartProperty.DisplayMember = "Text"
        cboXAxis.DisplayMember = "Text"
        cboYAxis.DisplayMember = "Text"
        cboY1Axis.DisplayMember = "Text"
        cboXAxisHILO.DisplayMember = "Text"
        cboYAxisHILO.DisplayMember = "Text"
        cboXAxisXY.DisplayMember = "Text"
        cboYAxisXY.DisplayMember = "Text"
        cboGroup.DisplayMember = "Text"

        cboFunction.DisplayMember = "Text"
        cboMeanOption.DisplayMember = "Text"
        cboOrientation.DisplayMember = "Text"

        With cboOrientation
            ' Each XData pairs a value with a localized caption. Code that reads a selection gets
            ' the value back through Data, as cboChartProperty_SelectedIndexChanged does.
            .Items.Add(New XData(ChartTools.Orientation.Vertical, mainres.GetString("chart.orientation.vertical")))
            .Items.Add(New XData(ChartTools.Orientation.Horizontal, mainres.GetString("chart.orientation.horizontal")))
            .SelectedIndex = 0
        End With

        With cboMeanOption
            .Items.Add(New XData(ChartTools.AutoError.ci, mainres.GetString("mean.option.ci")))
            .Items.Add(New XData(ChartTools.AutoError.stderr, mainres.GetString("mean.option.stderr")))
            .Items.Add(New XData(ChartTools.AutoError.stdev, mainres.GetString("mean.option.stddev")))
            .SelectedIndex = 0
        End With

        ' No index is selected here. cboYAxis_SelectedIndexChanged selects the first function once
        ' a Y column is chosen.
        With cboFunction
            
            .Items.Add(New XData(FunctionOfY.mean, localres.GetString("fnt.mean")))
            .Items.Add(New XData(FunctionOfY.sum, localres.GetString("fnt.sum")))
            .Items.Add(New XData(FunctionOfY.median, localres.GetString("fnt.median")))
            .Items.Add(New XData(FunctionOfY.minimum, localres.GetString("fnt.minimum")))
            .Items.Add(New XData(FunctionOfY.maximum, localres.GetString("fnt.maximum")))
            .Items.Add(New XData(FunctionOfY.stdev, localres.GetString("fnt.stdev")))
            .Items.Add(New XData(FunctionOfY.ssq, localres.GetString("fnt.ssq")))
        End With

        With CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet
            ' Columns are read in index order, and the loop stops at the first index at or beyond
            ' NonEmptyColumnCount. For example, a count of 4 offers columns 0 to 3. Each combo
            ' gets its own Variable instance for the same column.
            For Each col In .Columns
                'Exclude Extended Columns
                If col.Index >= .NonEmptyColumnCount Then
                    Exit For
                End If

                cboXAxis.Items.Add(New Variable(col, S))
                cboYAxis.Items.Add(New Variable(col, S))
                cboY1Axis.Items.Add(New Variable(col, S))
                cboXAxisXY.Items.Add(New Variable(col, S))
                cboYAxisXY.Items.Add(New Variable(col, S))
                cboXAxisHILO.Items.Add(New Variable(col, S))
                cboYAxisHILO.Items.Add(New Variable(col, S))
                cboGroup.Items.Add(New Variable(col, S))
            Next
        End With

        'Translate chart types dynamically
        If MySystem.NeutralCulture = "fr" Then
            ' Only under the French neutral culture are the six type captions replaced from
            ' resources. Other cultures keep the captions already on the items.
            With lvwChartType.Items
                .Item(0).Text = localres.GetString("chart.type.0")
                .Item(1).Text = localres.GetString("chart.type.1")
                .Item(2).Text = localres.GetString("chart.type.2")
                .Item(3).Text = localres.GetString("chart.type.3")
                .Item(4).Text = localres.GetString("chart.type.4")
                .Item(5).Text = localres.GetString("chart.type.5")
            End With

        End If

		' The title is the base caption saved in m_Text plus the step text. The tab index is
		' zero-based, so index 0 of 7 tabs reads step 1 of 7. Keeping m_Text separate stops
		' repeated updates from piling onto one another.
		Me.Text = m_Text & localres.GetString("wizard.step") & (tabWizard.ActiveTab.Index + 1).ToString() & " " & _
				  localres.GetString("wizard.of") & tabWizard.Tabs.Count.ToString() & " - " & _
				  tabWizard.ActiveTab.Text
				  
    End Sub
    
	''' <summary>
	''' Maps the global subtype number, taken from the selected slot's ImageIndex rather than its
	''' position, onto the first chart group. It requires a selected subtype item. Each case sets
	''' only what differs from the saved default: chart type, 3D, stacking, axis inversion, and
	''' symbol or line style per series.
	''' </summary>
	Private Function ChangeChartType() As Boolean

		Dim CG As C1.Win.C1Chart.ChartGroup
        Dim CD As ChartDataSeries

        ' Reloading the default first undoes everything an earlier subtype changed. For example,
        ' switching from case 20 to case 13 doesn't keep the inverted, stacked 3D settings.
        chtChart.LoadChartFromString(m_DefaultChartString)

        CG = chtChart.ChartGroups.Group0

        Select Case lvwChartSubType.SelectedItems(0).ImageIndex
                
            ' Subtypes 0 and 7 draw lines with symbols removed. Subtypes 4 and 8 below keep the
            ' default symbols.
            Case 0, 7
                CG.ChartType = Chart2DTypeEnum.XYPlot
                CG.Use3D = False
                CG.Stacked = False

                For Each CD In chtChart.ChartGroups.Group0.ChartData.SeriesList
                    CD.SymbolStyle.Shape = SymbolShapeEnum.None
                Next

            Case 1
                CG.ChartType = Chart2DTypeEnum.XYPlot
                CG.Use3D = True
                CG.Stacked = False

                For Each CD In chtChart.ChartGroups.Group0.ChartData.SeriesList
                    CD.SymbolStyle.Shape = SymbolShapeEnum.None
                Next

            Case 2
                CG.ChartType = Chart2DTypeEnum.XYPlot
                CG.Use3D = False
                CG.Stacked = True
                For Each CD In chtChart.ChartGroups.Group0.ChartData.SeriesList
                    CD.SymbolStyle.Shape = SymbolShapeEnum.None
                Next

            Case 3
                CG.ChartType = Chart2DTypeEnum.XYPlot
                CG.Use3D = True
                CG.Stacked = True

                For Each CD In chtChart.ChartGroups.Group0.ChartData.SeriesList
                    CD.SymbolStyle.Shape = SymbolShapeEnum.None
                Next

            Case 4, 8
                CG.ChartType = Chart2DTypeEnum.XYPlot
                CG.Stacked = False

            Case 5
                CG.ChartType = Chart2DTypeEnum.XYPlot
                CG.Stacked = True

            ' Removing the line pattern leaves symbols only, giving a scatter look. Cases 11 and
            ' 32 do the same for bubble and polar charts.
            Case 6
                CG.ChartType = Chart2DTypeEnum.XYPlot
                For Each CD In chtChart.ChartGroups.Group0.ChartData.SeriesList
                    CD.LineStyle.Pattern = LinePatternEnum.None
                Next
    
            Case 9
                CG.ChartType = Chart2DTypeEnum.XYPlot
                CG.Use3D = False
                CG.Stacked = False
                For Each CD In chtChart.ChartGroups.Group0.ChartData.SeriesList
                    CD.SymbolStyle.Shape = SymbolShapeEnum.None
                    CD.FitType = FitTypeEnum.Spline

                Next
            
            Case 10
                CG.ChartType = Chart2DTypeEnum.XYPlot
                CG.Use3D = False
                CG.Stacked = False
                For Each CD In chtChart.ChartGroups.Group0.ChartData.SeriesList
                    CD.FitType = FitTypeEnum.Spline
                Next
                
            Case 11
                CG.ChartType = Chart2DTypeEnum.Bubble
                For Each CD In chtChart.ChartGroups.Group0.ChartData.SeriesList
                    CD.LineStyle.Pattern = LinePatternEnum.None
                Next

            Case 12
                CG.ChartType = Chart2DTypeEnum.Bubble

            Case 13
                CG.ChartType = Chart2DTypeEnum.Bar
                CG.Use3D = False

            Case 14
                CG.ChartType = Chart2DTypeEnum.Bar
                CG.Use3D = True

            Case 15
                CG.ChartType = Chart2DTypeEnum.Bar
                CG.Stacked = True

            Case 16
                CG.ChartType = Chart2DTypeEnum.Bar
                CG.Stacked = True
                CG.Use3D = True

            ' Cases 17 to 20 repeat 13 to 16 with the chart area inverted, which swaps the axes so
            ' the bars run horizontally.
            Case 17
                CG.ChartType = Chart2DTypeEnum.Bar
                chtChart.ChartArea.Inverted = True

            Case 18
                CG.ChartType = Chart2DTypeEnum.Bar
                CG.Use3D = True
                chtChart.ChartArea.Inverted = True

            Case 19
                CG.ChartType = Chart2DTypeEnum.Bar
                CG.Stacked = True
                chtChart.ChartArea.Inverted = True

            Case 20
                CG.ChartType = Chart2DTypeEnum.Bar
                CG.Stacked = True
                CG.Use3D = True
                chtChart.ChartArea.Inverted = True

            Case 21
                CG.ChartType = Chart2DTypeEnum.Area

            Case 22
                CG.ChartType = Chart2DTypeEnum.Area
                CG.Use3D = True

            Case 23
                CG.ChartType = Chart2DTypeEnum.Area
                CG.Stacked = True

            Case 24
                CG.ChartType = Chart2DTypeEnum.Area
                CG.Stacked = True
                CG.Use3D = True

            Case 25
                CG.ChartType = Chart2DTypeEnum.Pie
            
            Case 26
                CG.ChartType = Chart2DTypeEnum.Pie
                CG.Use3D = True

            ' An offset of 20 on each series moves its slice away from the pie's centre. Case 28
            ' adds 3D to the same layout.
            Case 27
                CG.ChartType = Chart2DTypeEnum.Pie
                For Each CD In chtChart.ChartGroups.Group0.ChartData.SeriesList
                    CD.Offset = 20
                Next
            
            Case 28
                CG.ChartType = Chart2DTypeEnum.Pie
                For Each CD In chtChart.ChartGroups.Group0.ChartData.SeriesList
                    CD.Offset = 20
                Next
                CG.Use3D = True

            Case 29
                CG.ChartType = Chart2DTypeEnum.HiLo
                
            Case 30
                CG.ChartType = Chart2DTypeEnum.HiLoOpenClose
            
			Case 31
                CG.ChartType = Chart2DTypeEnum.Candle
                
            Case 32
                CG.ChartType = Chart2DTypeEnum.Polar
                For Each CD In chtChart.ChartGroups.Group0.ChartData.SeriesList
                    CD.LineStyle.Pattern = LinePatternEnum.None
                Next

            Case 33
                CG.ChartType = Chart2DTypeEnum.Polar
                For Each CD In chtChart.ChartGroups.Group0.ChartData.SeriesList
                    CD.SymbolStyle.Shape = SymbolShapeEnum.None
                Next

            Case 34
                CG.ChartType = Chart2DTypeEnum.Polar
            
            Case 35
                CG.ChartType = Chart2DTypeEnum.Radar
                For Each CD In chtChart.ChartGroups.Group0.ChartData.SeriesList
                    CD.SymbolStyle.Shape = SymbolShapeEnum.None
                Next

			Case 36
                CG.ChartType = Chart2DTypeEnum.Radar
			
			Case 37
                CG.ChartType = Chart2DTypeEnum.Radar
                CG.Radar.Filled = True
        End Select

    End Function

    ''' <summary>
    ''' Handles both Next and Back, using the sender to pick the direction. A disabled cmdFinish
    ''' means no valid subtype is chosen, so the wizard stays put. After the move, Next is disabled
    ''' on the last tab and Back on the first. For example, with 7 tabs, index 6 disables Next.
    ''' </summary>
    Private Sub cmdNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNext.Click, cmdBack.Click

		Dim CD As ChartDataSeries

        'Verify if a chart type has been selected
        If Not cmdFinish.Enabled Then
            MsgBox(localres.GetString("select.charttype"), MsgBoxStyle.OKOnly Or MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        With tabWizard

            If sender Is cmdNext Then
                .PerformAction(UltraWinTabControl.UltraTabControlAction.SelectNextTab)
            Else
                .PerformAction(UltraWinTabControl.UltraTabControlAction.SelectPreviousTab)
            End If

			cmdNext.Enabled = .ActiveTab.Index + 1 < .Tabs.Count
			cmdBack.Enabled = .ActiveTab.Index > 0

        End With

		Me.Text = m_Text & localres.GetString("wizard.step") & (tabWizard.ActiveTab.Index + 1).ToString() & " " & _
				  localres.GetString("wizard.of") & tabWizard.Tabs.Count.ToString() & " - " & _
				  tabWizard.ActiveTab.Text

        ' The property combo is cleared and refilled on every move. Tabs 0 and 1 leave it empty
        ' and instead rebuild the chart type or its data.
        With cboChartProperty.Items
            'Clear ComboBox list
            .Clear()

            'Fill chart property combo
            Select Case tabWizard.ActiveTab.Index

				Case 0
                    lvwChartType.Focus()
					ChangeChartType()

				Case 1
					UpdateChart()

				Case 2

                    ' Each entry wraps a live chart object, so editing it in the property grid
                    ' changes the preview itself.
                    .Add(New XData(chtChart.ChartArea, localres.GetString("property.area")))
                    .Add(New XData(chtChart.ChartArea.PlotArea, localres.GetString("property.area.plot")))
                    .Add(New XData(chtChart.ChartArea.Style, localres.GetString("property.area.style")))
                    .Add(New XData(chtChart.ChartArea.AxisX, localres.GetString("property.area.axisx")))
                    .Add(New XData(chtChart.ChartArea.AxisY, localres.GetString("property.area.axisy")))
                    .Add(New XData(chtChart.ChartArea.AxisY2, localres.GetString("property.area.axisy2")))
                    .Add(New XData(chtChart.ChartArea.PlotArea.View3D, localres.GetString("property.area.plot.3dview")))


                Case 3

                    For Each CD In chtChart.ChartGroups.Group0.ChartData.SeriesList
                        ' One entry per series in group 0, with the series label followed by a
                        ' closing quote appended to the localized prefix.
                        .Add(New XData(CD, localres.GetString("property.serie") & CD.Label & """"))
                    Next

                Case 4

                    .Add(New XData(chtChart.Header, localres.GetString("property.header")))

                Case 5

                    .Add(New XData(chtChart.Footer, localres.GetString("property.footer")))

                Case 6

                    .Add(New XData(chtChart.Legend, localres.GetString("property.legend")))

            End Select
        End With

        ' From tab 2 on, selecting the first entry raises cboChartProperty_SelectedIndexChanged,
        ' which puts that object in the property grid.
        If tabWizard.ActiveTab.Index >= 2 Then
            cboChartProperty.SelectedIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' Fills the subtype slots for the chosen type. m_TypeIndexes(t) up to m_TypeIndexes(t + 1) - 1
    ''' is type t's range of global subtype numbers. m_ChartTypeIndex comes from the item's
    ''' ImageIndex, not its position. For example, a range of 10 to 13 with 11 excluded puts 10, 12
    ''' and 13 into slots labelled 1 to 3. Slots 3 to 8 are then blanked with ImageIndex -1.
    ''' </summary>
    Private Sub lvwChartType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwChartType.SelectedIndexChanged

		Dim I As Integer, J As Integer

        If lvwChartType.SelectedItems.Count <> 1 Then Exit Sub
        With lvwChartSubType
            m_ChartTypeIndex = lvwChartType.SelectedItems(0).ImageIndex
			J = 0
			For I = m_TypeIndexes(m_ChartTypeIndex) To m_TypeIndexes(m_ChartTypeIndex + 1) - 1
				If Not m_ExcludeChartSubType(I) Then
					.Items(J).ImageIndex = I
					.Items(J).Text = (J + 1).ToString()
					J = J + 1
				End If
			Next
			For I = J To 8
                .Items(I).ImageIndex = -1
                .Items(I).Text = " "
            Next
            ' This selection raises lvwChartSubType_SelectedIndexChanged, which redraws the
            ' preview for the new type. The first slot is unselected first, so the event is
            ' raised also when it was selected for the previous type.
            .Items(0).Selected = False
            .Items(0).Selected = True
        End With
    End Sub

    ''' <summary>
    ''' The label is cleared and Finish disabled first. So no selection, or a blank slot with
    ''' ImageIndex -1, leaves Finish off and blocks Next.
    ''' </summary>
    Private Sub lvwChartSubType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwChartSubType.SelectedIndexChanged
        
        lblChartSubTypeLabel.Text = ""
        cmdFinish.Enabled = False

		If lvwChartSubType.SelectedItems.Count <> 1 Then Exit Sub
        ' A slot is valid only when its subtype number lies inside the current type's range. Then
        ' its description is shown and the preview is rebuilt for it.
        If (lvwChartSubType.SelectedItems(0).ImageIndex >= m_TypeIndexes(m_ChartTypeIndex) And lvwChartSubType.SelectedItems(0).ImageIndex < m_TypeIndexes(m_ChartTypeIndex + 1)) Then
            cmdFinish.Enabled = True
            lblChartSubTypeLabel.Text = m_ChartSubTypeDescription(lvwChartSubType.SelectedItems(0).ImageIndex)
			ChangeChartType()

        End If
    End Sub

    ''' <summary>
    ''' Activating an item in either list, by double-click or Enter, acts like pressing Next.
    ''' </summary>
    Private Sub lvwChartType_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwChartType.ItemActivate, lvwChartSubType.ItemActivate
        Call cmdNext_Click(cmdNext, Nothing)
    End Sub

    ''' <summary>
    ''' Clicking the type list re-runs the subtype check. Its arguments are unused, so Nothing is
    ''' passed. This restores the Finish state and preview even when clicking the already selected
    ''' type raises no selection change.
    ''' </summary>
    Private Sub lvwChartType_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwChartType.Click
        Call lvwChartSubType_SelectedIndexChanged(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Clearing the combo in cmdNext_Click can leave no selection, so that case is skipped.
    ''' Otherwise the wrapped chart object is handed to the property grid.
    ''' </summary>
    Private Sub cboChartProperty_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboChartProperty.SelectedIndexChanged

        With cboChartProperty
            If .SelectedItem Is Nothing Then Exit Sub
            PropertyGrid.SelectedObject = CType(.SelectedItem, XData).Data
        End With
    End Sub

    Private Sub cmdFinish_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdFinish.Click
		
        ' When the license has expired, Finish does nothing and the form stays open. Otherwise the
        ' OK result tells the caller to take the chart.
        If CurrentLicense.Expired Then
			Exit Sub
        End If

		Me.DialogResult = System.Windows.Forms.DialogResult.OK

        Me.Close()

    End Sub

	''' <summary>
	''' Any change to an axis or group combo redraws the data. cboYAxis and cboFunction have
	''' handlers of their own.
	''' </summary>
	Private Sub cboXAxis_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        cboGroup.SelectedIndexChanged, cboXAxis.SelectedIndexChanged, cboXAxisHILO.SelectedIndexChanged, cboYAxisHILO.SelectedIndexChanged, cboXAxisXY.SelectedIndexChanged, cboYAxisXY.SelectedIndexChanged, cboY1Axis.SelectedIndexChanged

		UpdateChart()

    End Sub

    Private Sub cboFunction_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFunction.SelectedIndexChanged

		' m_Exit is set while cboYAxis_SelectedIndexChanged or the radio handler change this combo
		' in code. Those handlers then run UpdateChart themselves, so this one would only add a
		' second redraw.
		If m_Exit Then Exit Sub

		UpdateChart()
	End Sub

    Private Sub chkIncludeMissingValue_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIncludeMissingValue.CheckedChanged, chkIncludeErrorValue.CheckedChanged, chkExcludeEmptyGroup.CheckedChanged

        If m_Loading Then Exit Sub
		If m_Exit Then Exit Sub
		' The chart is restored to the chosen subtype's base before UpdateChart runs, so the new
		' option is applied to a fresh layout.
		ChangeChartType()
		UpdateChart()

    End Sub

	Private Sub cboYAxis_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboYAxis.SelectedIndexChanged

		' This runs before the m_Exit check. So even when the radio handler clears the Y column in
		' code, the function combo still becomes disabled.
		cboFunction.Enabled = cboYAxis.SelectedIndex <> -1
		If m_Exit Then Exit Sub
		
		' With m_Exit set, selecting the first function and checking the function radio makes
		' their handlers return early. The single UpdateChart below then covers the whole change.
		m_Exit = True
		If cboYAxis.SelectedIndex <> -1 Then
			cboFunction.SelectedIndex = 0
			rdbYAxisFunction.Checked = True
		End If
		m_Exit = False

		UpdateChart()

    End Sub

	Private Sub cboXAxis_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboXAxis.KeyPress, cboYAxis.KeyPress, cboGroup.KeyPress, cboYAxisXY.KeyPress, cboY1Axis.KeyPress, cboXAxisXY.KeyPress

		' Enter in these combos is marked handled so it goes no further. The chart is then rebuilt
		' the same way the checkbox handler does it.
		If e.KeyChar = Chr(Keys.Return) Then
			e.Handled = True
            ChangeChartType()
            UpdateChart()
		End If

	End Sub

    Private Sub rdbYAxisCount_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbYAxisFunction.CheckedChanged, rdbYAxisCount.CheckedChanged, rdbYAxisPercent.CheckedChanged

		' m_Loading is cleared when the form is shown or activated. m_Exit is set while other handlers
		' change these controls in code.
		If m_Loading Then Exit Sub
		If m_Exit Then Exit Sub

		With CType(sender, Windows.Forms.RadioButton)
			' Switching radios also raises CheckedChanged on the one being unchecked. Ignoring
			' that one gives a single update per switch.
			If Not .Checked Then Exit Sub

			If CObj(sender) Is rdbYAxisFunction Then
				' A function of Y needs a Y column, so choosing it with none selected changes
				' nothing.
				If cboYAxis.SelectedIndex = -1 Then Exit Sub
			Else
				' Count and percent don't use a Y column. Both combos are cleared under m_Exit, so
				' cboYAxis_SelectedIndexChanged only disables cboFunction and skips its own
				' update.
				m_Exit = True
				cboYAxis.SelectedIndex = -1
				cboFunction.SelectedIndex = -1
				m_Exit = False
			End If

		End With

		UpdateChart()

    End Sub

    ''' <summary>
    ''' Runs just before the data tab, index 1, becomes active. It picks the data-entry group from
    ''' m_ChartTypeIndex: type 1 gives the XY group 1, type 5 gives the HILO group 2, and anything
    ''' else gives the bar group 0.
    ''' </summary>
    Private Sub tabWizard_ActiveTabChanging(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.ActiveTabChangingEventArgs) Handles tabWizard.ActiveTabChanging

        Dim iGroupIndex As Integer

        If e.Tab.Index = 1 Then
			Select Case m_ChartTypeIndex
				Case 1
					iGroupIndex = 1
					m_ChartGroup = ChartGroup.chtXY
				Case 5
					iGroupIndex = 2
					m_ChartGroup = ChartGroup.chtHILO
				Case Else
					iGroupIndex = 0
					m_ChartGroup = ChartGroup.chtBar
			End Select

			' The second Y combo is enabled only for bubble charts. The chart type was already set
			' by the subtype handler before this tab is reached.
			cboY1Axis.Enabled = chtChart.ChartGroups.Group0.ChartType = Chart2DTypeEnum.Bubble
			'Open option for HILO
			grpHILOOptions.Visible = (m_ChartGroup = ChartGroup.chtHILO)

			With exbChart
                .AnimationEnabled = False
                ' Mod 3 hides the other two groups. For example, iGroupIndex 2 hides groups 0 and
                ' 1. Animation is turned off so the switch appears at once.
                .Groups((iGroupIndex + 1) Mod 3).Visible = False
                .Groups((iGroupIndex + 2) Mod 3).Visible = False
                .Groups(iGroupIndex).Visible = True
                .Groups(iGroupIndex).Selected = True
                .AnimationEnabled = True
            End With

        End If
    End Sub

    ''' <summary>
    ''' Adds random sample values to every series of group 0. The point count is the length of the
    ''' first series' X values, so group 0 must hold at least one series. The first series is also
    ''' marked with red boxes.
    ''' </summary>
    Private Function InitializeDataChart() As Boolean

        Dim nPoints As Integer

        Dim i As Integer

        Dim CDS As ChartDataSeries
        Dim CDC As ChartDataSeriesCollection

        Dim r As Random

        CDC = chtChart.ChartGroups(0).ChartData.SeriesList
        r = New Random()

        nPoints = CDC(0).X.Length

        With CDC(0)
			.SymbolStyle.Color = System.Drawing.Color.Red
			.SymbolStyle.Shape = SymbolShapeEnum.Box
        End With

        For Each CDS In CDC
            For i = 0 To nPoints - 1

                ' Random.Next excludes its upper bound, so Y1 takes values from 10 to 14, Y2 from
                ' 11 to 13, and Y3 is always 12.
                CDS.Y1.Add(r.Next(10, 15))
                CDS.Y2.Add(r.Next(11, 14))
                CDS.Y3.Add(r.Next(12, 13))

            Next
        Next
    End Function

End Class
