' Event handlers for a form where the user moves Variable items out of a source list, lstVariable,
' into target lists (lstVariable1, lstVariable2, lstData, lstFactor) and back again. Buttons,
' double-clicks and drag-and-drop all do the actual move through ColumnMove. The Enter handlers
' set the m_Insert flags, which decide which way a button moves an item. m_Source holds the list a
' drag started from and is cleared after every move. The factor list's first item supplies the
' level names for the two sample combo boxes, and a Shell sort keeps class indicators paired with
' their data values.
Imports GaldaNex.IMSL

Partial Public Class frmNonParamKSInd
    Inherits System.Windows.Forms.Form




    ''' <summary>
    ''' Fills both sample combo boxes from the levels of the factor list's first item, and clears
    ''' them when the list has no selection.
    ''' </summary>
    Private Sub lstFactor_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstFactor.SelectedIndexChanged

        If lstFactor.SelectedIndex = -1 Then
            ' Clear combox box.
            cboSample1.Items.Clear()
            cboSample2.Items.Clear()
            ' Resetting Tag means the next factor placed in the list reloads the levels, even if
            ' it is the same Variable object.
            lstFactor.Tag = Nothing

        Else

            ' Tag caches the Variable whose levels were last loaded. The check compares object
            ' references on item 0, not on the selected item, so reselecting the same factor does
            ' not add its levels again.
            If lstFactor.Items.Item(0) IsNot lstFactor.Tag Then

                lstFactor.Tag = CType(lstFactor.Items.Item(0), Variable)
                Dim xVariable As Variable
                xVariable = CType(lstFactor.Items.Item(0), Variable)

                ' Tag has already been set at this point, so a factor with no levels leaves the
                ' combos untouched until a different item becomes item 0.
                If xVariable.Levels.Length = 0 Then
                    Exit Sub
                End If

                cboSample1.Items.AddRange(xVariable.Levels)
                cboSample2.Items.AddRange(xVariable.Levels)

                ' Levels {A, B, C} give sample 1 = A and sample 2 = B. With a single level, both
                ' combos show that level.
                cboSample1.SelectedIndex = 0
                cboSample2.SelectedIndex = 0

                If xVariable.Levels.Length > 1 Then
                    cboSample2.SelectedIndex = 1
                End If

                xVariable = Nothing

            End If


        End If

    End Sub

    ''' <summary>
    ''' Focusing the source list switches every button to insert mode, so each button then moves the
    ''' selected item from lstVariable into its own target.
    ''' </summary>
    Private Sub lstVariable_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstVariable.Enter
        cmdInsertVariable1.Text = "["
        cmdInsertVariable2.Text = "["
        cmdInsertData.Text = "["
        cmdInsertFactor.Text = "["

        m_InsertVariable1 = True
        m_InsertVariable2 = True
        m_InsertData = True
        m_InsertFactor = True
    End Sub

    ''' <summary>
    ''' Focusing a target list switches only its own button to remove mode. The other buttons keep
    ''' whatever mode they had.
    ''' </summary>
    Private Sub lstVariable1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstVariable1.Enter
        cmdInsertVariable1.Text = "\"
        m_InsertVariable1 = False
    End Sub

    Private Sub lstVariable2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstVariable2.Enter
        cmdInsertVariable2.Text = "\"
        m_InsertVariable2 = False
    End Sub

    Private Sub lstData_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstData.Enter
        cmdInsertData.Text = "\"
        m_InsertData = False
    End Sub

    Private Sub lstFactor_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstFactor.Enter
        cmdInsertFactor.Text = "\"
        m_InsertFactor = False
    End Sub

    Private Sub cmdInsertFactor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInsertFactor.Click
        ' The factor list accepts any column type. The other targets filter with m_NumericType.
        If m_InsertFactor = True Then
            ColumnMove(lstVariable, lstFactor, STAT.ColumnType.All, "", True)
        Else
            ColumnMove(lstFactor, lstVariable, STAT.ColumnType.All, "", False)
        End If
        ' Clearing m_Source means a later drop cannot reuse a list left over from an earlier drag.
        m_Source = Nothing
    End Sub
    Private Sub cmdInsertVariable1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInsertVariable1.Click
        If m_InsertVariable1 = True Then
            ColumnMove(lstVariable, lstVariable1, m_NumericType, VST.mainres.GetString("select.numeric"), False)
        Else
            ColumnMove(lstVariable1, lstVariable, STAT.ColumnType.All, "", False)
        End If
        m_Source = Nothing
    End Sub
    Private Sub cmdInsertVariable2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInsertVariable2.Click
        If m_InsertVariable2 = True Then
            ColumnMove(lstVariable, lstVariable2, m_NumericType, VST.mainres.GetString("select.numeric"), False)
        Else
            ColumnMove(lstVariable2, lstVariable, STAT.ColumnType.All, "", False)
        End If
        m_Source = Nothing
    End Sub
    Private Sub cmdInsertData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInsertData.Click
        If m_InsertData = True Then
            ColumnMove(lstVariable, lstData, m_NumericType, VST.mainres.GetString("select.numeric"), False)
        Else
            ColumnMove(lstData, lstVariable, STAT.ColumnType.All, "", False)
        End If
        m_Source = Nothing
    End Sub

    Private Sub lstVariable_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstVariable1.DragEnter, lstVariable2.DragEnter, lstFactor.DragEnter, lstData.DragEnter, lstVariable.DragEnter
        ' Only a Variable payload is accepted, so data dragged in from elsewhere shows the no-drop
        ' cursor.
        If e.Data.GetDataPresent(GetType(Variable)) Then
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub lstVariable_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstVariable1.DragDrop, lstVariable2.DragDrop, lstFactor.DragDrop, lstData.DragDrop, lstVariable.DragDrop

        ' Dropping an item back onto the list it came from does nothing.
        If sender Is m_Source Then
            Exit Sub
        End If

        ' Returning to lstVariable and dropping on the factor list allow any type. Every other
        ' target applies the numeric filter.
        If sender Is lstVariable Then
            ColumnMove(m_Source, CType(sender, ListBox), STAT.ColumnType.All, "", False)
        ElseIf sender Is lstFactor Then
            ColumnMove(m_Source, CType(sender, ListBox), STAT.ColumnType.All, "", True)
        Else
            ColumnMove(m_Source, CType(sender, ListBox), m_NumericType, mainres.GetString("select.numeric"), (sender Is lstFactor))
        End If
        m_Source = Nothing

    End Sub

    Private Sub lstVariable_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstVariable1.MouseMove, lstVariable2.MouseMove, lstFactor.MouseMove, lstData.MouseMove, lstVariable.MouseMove
        If (e.Button And Windows.Forms.MouseButtons.Left) = Windows.Forms.MouseButtons.Left Then
            Dim xList As ListBox
            xList = CType(sender, ListBox)
            ' With no selected item there is nothing to drag.
            If xList.SelectedIndex = -1 Then
                Exit Sub
            End If
            ' DoDragDrop blocks until the drop ends, so m_Source has to be set before the call for
            ' the DragDrop handler to read it.
            m_Source = CType(sender, ListBox)
            xList.DoDragDrop(xList.SelectedItem, DragDropEffects.Move)
            xList = Nothing
        End If

    End Sub

    Private Sub lstVariable1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstVariable1.MouseDown
        ' A left double-click reuses the matching button's logic, so the direction follows the
        ' flag set by the last Enter handler.
        If e.Clicks = 2 AndAlso e.Button = Windows.Forms.MouseButtons.Left Then
            cmdInsertVariable1_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub lstVariable2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstVariable2.MouseDown
        If e.Clicks = 2 AndAlso e.Button = Windows.Forms.MouseButtons.Left Then
            cmdInsertVariable2_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub lstData_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstData.MouseDown
        If e.Clicks = 2 AndAlso e.Button = Windows.Forms.MouseButtons.Left Then
            cmdInsertData_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub lstFactor_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstFactor.MouseDown
        If e.Clicks = 2 AndAlso e.Button = Windows.Forms.MouseButtons.Left Then
            cmdInsertFactor_Click(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Sorts dVect ascending in place by Shell's method, swapping lClass in step so each class
    ''' indicator stays with its value. Returns True on completion and False if an exception occurs.
    ''' </summary>
    Private Function VSTSortCl(ByRef dVect() As Double, ByRef lClass() As Integer) As Boolean

        'Sort by Shell's method (low->high).
        'dVect()  - array of data
        'lClass() - array of classification indicators.

        Try
            Dim lStep, j, k, n, l, js, k1 As Integer
            Dim aDum As Double

            ' The arrays are treated as 1-based: the k <= 0 check means index 0 is never read or
            ' moved.
            n = UBound(dVect)

            'Determine starting increment value.
            lStep = 1

            ' For n = 10 the doubling stops at 16, so lStep starts at 15.
            Do
                lStep = lStep + lStep
            Loop Until (lStep > n)
            lStep = lStep - 1

            'Compare elements that are (lStep) apart.
            Do
                ' Assigning lStep / 2 to an Integer rounds the quotient, so 15 becomes 8. Any
                ' value of 2 or more halves to at least 1, so the last pass always uses a gap of
                ' 1, which leaves the data fully ordered before 1 / 2 rounds to 0.
                lStep = lStep / 2
                If (lStep = 0) Then
                    VSTSortCl = True
                    Exit Function
                End If
                j = n - lStep
                For k1 = 1 To j
                    k = k1 + lStep
                    ' This walks backwards through elements lStep apart, swapping while the
                    ' earlier value is larger. Equal values stop the walk, so they are never
                    ' swapped.
                    Do
                        k = k - lStep
                        If (k <= 0) Then
                            Exit Do
                        End If
                        l = k + lStep
                        If (dVect(l) >= dVect(k)) Then
                            Exit Do
                        End If
                        aDum = dVect(k)
                        dVect(k) = dVect(l)
                        dVect(l) = aDum
                        js = lClass(k)
                        lClass(k) = lClass(l)
                        lClass(l) = js
                    Loop
                Next
            Loop
        Catch ex As Exception
            ' Saving the exception in m_ex lets the function fall through and return its default,
            ' False.
            m_ex = ex
        End Try

    End Function

    Private Sub frm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        ' Setting Handled stops the default help processing.
        hlpevent.Handled = True
        ShowHelpTopic(Me, m_HelpTopic)
    End Sub
    Private Sub lstVariable_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles lstVariable.HelpRequested
        ' Marking the event handled keeps it from bubbling up to the form, so the source list
        ' shows its own topic rather than the form's topic.
        hlpevent.Handled = True
        ShowHelpTopic(Me, m_HelpTopicSelectVariable)
    End Sub

    Private Sub exbData_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles exbData.DragOver
        ' DragEventArgs gives screen coordinates. The form and tab positions, plus the fixed
        ' offsets 8 and 52, are subtracted to get a point for GroupFromPoint.
        Dim x_1 As Integer = e.X - Me.Location.X
        Dim xGP As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = exbData.GroupFromPoint(x_1 - Me.tabOptions.Location.X - 8, e.Y - Me.Location.Y - Me.tabOptions.Location.Y - 52)
        If (xGP IsNot Nothing) Then
            ' Selecting the group under the cursor while dragging opens that group without a
            ' click.
            If (Not xGP.Selected) Then
                xGP.Selected = True
            End If
        End If
    End Sub

End Class
