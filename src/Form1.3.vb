' Builds two read-only tables of message rows (input and output) and keeps a grid of node counts
' in step with the form's numeric text boxes. Each text box's TextChanged handler first runs
' check_for_number, which rewrites the box so it holds only digits that fit an Int32. The handler
' then stores the value in num_nodes_rg and calls calc_ntw. The text-box prefix picks the row of
' num_nodes_rg, and the 5/10/20/40/80/160 suffix picks columns 0 to 5. The list builders read the
' shared arrays ln_messages_that_couldnt_fit and ln_output_messages_that_couldnt_fit, and the
' caller passes how many entries to show.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds ListView1 from scratch on each call. Clear drops the columns as well as the items,
    ''' so both headers have to be added again before any row. Each row takes msgType as its label
    ''' and rateGroup as its second column, from entries 0 to num_messages_couldnt_fit - 1 of
    ''' ln_messages_that_couldnt_fit.
    ''' </summary>
    Private Sub CreateMyListViewIn(ByVal num_messages_couldnt_fit As Integer)
        Try
            ' Clear any columns and items that are currently in the ListView control.
            ListView1.Clear()
            ' Set the view to show details.
            ListView1.View = View.Details
            ' Do not allow the user to edit labels.
            ListView1.LabelEdit = False
            ' Do not allow the user to rearrange columns.
            ListView1.AllowColumnReorder = False
            ' Disable checkboxes to select
            ListView1.CheckBoxes = False
            'Disable FullRowSelect
            ListView1.FullRowSelect = False
            'Display GridLines
            ListView1.GridLines = True
            'sorting
            ListView1.Sorting = SortOrder.Ascending
            'Add 2 columns
            ListView1.Columns.Add("Node Type", 100, HorizontalAlignment.Left)
            ListView1.Columns.Add("Rate Group", 100, HorizontalAlignment.Left)
            Dim i As Integer
            ' With a count of 0 or less, the loop body never runs and the list shows only the two
            ' headers. Because Sorting is Ascending, rows appear ordered by their Node Type text,
            ' not by their position in the array.
            For i = 0 To num_messages_couldnt_fit - 1 ' Go through each record/row/Item
                Dim itm As New ListViewItem(ln_messages_that_couldnt_fit(i).msgType)
                itm.SubItems.Add(ln_messages_that_couldnt_fit(i).rateGroup)
                ListView1.Items.Add(itm)
            Next
        Catch ex As Exception
            ' Any exception stops the build part way through. Rows added before it stay in the
            ' list, and the caller gets no sign of the failure beyond this message box.
            MsgBox("Error in CreateMyListView", MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Same layout as CreateMyListViewIn, but it fills ListView2 from
    ''' ln_output_messages_that_couldnt_fit. The two methods share no code, so a change to one
    ''' list's columns or settings must be made in both to keep the lists alike.
    ''' </summary>
    Private Sub CreateMyListViewOut(ByVal num_messages_couldnt_fit As Integer)
        Try
            ' Clear any columns and items that are currently in the ListView control.
            ListView2.Clear()
            ' Set the view to show details.
            ListView2.View = View.Details
            ' Do not allow the user to edit labels.
            ListView2.LabelEdit = False
            ' Do not allow the user to rearrange columns.
            ListView2.AllowColumnReorder = False
            ' Disable checkboxes to select
            ListView2.CheckBoxes = False
            'Disable FullRowSelect
            ListView2.FullRowSelect = False
            'Display GridLines
            ListView2.GridLines = True
            'sorting
            ListView2.Sorting = SortOrder.Ascending
            'Add 2 columns
            ListView2.Columns.Add("Node Type", 100, HorizontalAlignment.Left)
            ListView2.Columns.Add("Rate Group", 100, HorizontalAlignment.Left)
            Dim i As Integer
            For i = 0 To num_messages_couldnt_fit - 1 ' Go through each record/row/Item
                ' The count comes from the caller, so it must not exceed the entries filled in the
                ' output array. An index past the array's end throws, and the catch below then
                ' leaves a partly built list.
                Dim itm As New ListViewItem(ln_output_messages_that_couldnt_fit(i).msgType)
                itm.SubItems.Add(ln_output_messages_that_couldnt_fit(i).rateGroup)
                ListView2.Items.Add(itm)
            Next
        Catch ex As Exception
            ' The title text differs from the one in CreateMyListViewIn, so the box shows which of
            ' the two lists failed.
            MsgBox("Error in CreateMyListViewOut", MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Sets starting defaults once when the form first loads, before the user can type into any
    ''' count box.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Index 2 selects the third Baud entry, so the list needs at least three items.
            ' Otherwise the setter throws and the catch skips the grid setup on the following
            ' lines.
            Baud.SelectedIndex = 2
            ' Both grids get 64 columns in Fill mode, so the columns share the grid's width
            ' instead of running past it and needing a scroll bar.
            DataGridView1.ColumnCount = 64
            Label46.Hide()

            DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
            DataGridView2.ColumnCount = 64
            DataGridView2.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Catch ex As Exception
            MsgBox("Error in form1 load", MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' The character set that check_for_number tests against. It holds only the ten ASCII digits,
    ''' so signs, spaces, separators and digits from other scripts are all stripped.
    ''' </summary>
    Private Const charactersAllowed As String = "0123456789"

    ''' <summary>
    ''' Rewrites box in place so it holds only a digit string that fits in Int32, then puts the
    ''' caret back where the user's typing left it. Every handler calls it before reading the box's
    ''' Text.
    ''' </summary>
    Private Sub check_for_number(ByVal box As TextBox)
        Dim c As String
        Dim cleanedText As String = box.Text
        Dim insertPoint As Integer = box.SelectionStart
        Dim lenReduce As Integer
        Dim i As Integer
        ' The scan walks the original box.Text, not cleanedText. Replace removes every copy of a
        ' bad character at once, so a repeat of that character later finds nothing new, and
        ' lenReduce is recomputed from the lengths rather than added to.
        For i = 0 To box.Text.Length - 1
            c = box.Text.Substring(i, 1)
            If Not charactersAllowed.Contains(c) Then
                cleanedText = cleanedText.Replace(c, String.Empty)
                ' Every character removed stood before the caret, in what was just typed or pasted.
                ' For "12a" with the caret at 3, the text becomes "12" and the caret ends at 2.
                lenReduce = box.Text.Length - cleanedText.Length
            End If
        Next
        ' Digits that take the count past Int32 are refused too, from the caret backwards, so the
        ' handlers' Convert.ToInt32 always succeeds.
        Do While cleanedText <> "" AndAlso Not Integer.TryParse(cleanedText, Nothing)
            ' Each pass removes the digit just left of the current caret. Typing "2147483648" with
            ' the caret at 10 gives lenReduce 1 and removes index 9, leaving "214748364", which
            ' parses; the caret lands at 9.
            lenReduce = lenReduce + 1
            cleanedText = cleanedText.Remove(insertPoint - lenReduce, 1)
        Loop
        ' When the text actually changes, assigning it raises TextChanged again. The calling
        ' handler then runs a nested pass on the cleaned text before this call returns, and that
        ' pass finds nothing left to remove.
        box.Text = cleanedText
        ' Select runs after that nested pass, so the caret set here is the one that remains. A
        ' length of 0 leaves nothing highlighted.
        box.Select(insertPoint - lenReduce, 0)
    End Sub

    ''' <summary>
    ''' The RTD boxes fill row 0 of num_nodes_rg. Their suffixes 5, 10, 20, 40, 80 and 160 map to
    ''' columns 0 to 5, and every family of boxes below uses that same column order.
    ''' </summary>
    Private Sub RTD_5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RTD_5.TextChanged
        check_for_number(RTD_5)
        If RTD_5.Text <> "" Then
            ' The result is discarded. check_for_number has already kept the text a valid Int32,
            ' so this call does not throw.
            System.Convert.ToInt32(RTD_5.Text)
            num_nodes_rg(0, 0) = RTD_5.Text
        Else
            ' An empty box counts as zero, so clearing a field still lowers the stored count
            ' instead of keeping the old value.
            num_nodes_rg(0, 0) = 0
        End If

        ' calc_ntw runs on every edit, empty or not, and only after the new value is in
        ' num_nodes_rg, so it always sees the current table.
        calc_ntw()
    End Sub

    ''' <summary>
    ''' Column 1 of row 0.
    ''' </summary>
    Private Sub RTD_10_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RTD_10.TextChanged
        check_for_number(RTD_10)
        If RTD_10.Text <> "" Then
            System.Convert.ToInt32(RTD_10.Text)
            num_nodes_rg(0, 1) = RTD_10.Text
        Else
            num_nodes_rg(0, 1) = 0
        End If

        calc_ntw()
    End Sub


    ''' <summary>
    ''' Column 2 of row 0.
    ''' </summary>
    Private Sub RTD_20_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RTD_20.TextChanged
        check_for_number(RTD_20)
        If RTD_20.Text <> "" Then
            System.Convert.ToInt32(RTD_20.Text)
            num_nodes_rg(0, 2) = RTD_20.Text
        Else
            num_nodes_rg(0, 2) = 0
        End If
        calc_ntw()
    End Sub


    ''' <summary>
    ''' Column 3 of row 0.
    ''' </summary>
    Private Sub RTD_40_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RTD_40.TextChanged
        check_for_number(RTD_40)
        If RTD_40.Text <> "" Then
            System.Convert.ToInt32(RTD_40.Text)
            num_nodes_rg(0, 3) = RTD_40.Text
        Else
            num_nodes_rg(0, 3) = 0
        End If
        calc_ntw()
    End Sub


    ''' <summary>
    ''' Column 4 of row 0.
    ''' </summary>
    Private Sub RTD_80_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RTD_80.TextChanged
        check_for_number(RTD_80)
        If RTD_80.Text <> "" Then
            System.Convert.ToInt32(RTD_80.Text)
            num_nodes_rg(0, 4) = RTD_80.Text
        Else
            num_nodes_rg(0, 4) = 0
        End If
        calc_ntw()
    End Sub


    ''' <summary>
    ''' Column 5 of row 0, the last RTD column.
    ''' </summary>
    Private Sub RTD_160_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RTD_160.TextChanged
        check_for_number(RTD_160)
        If RTD_160.Text <> "" Then
            System.Convert.ToInt32(RTD_160.Text)
            num_nodes_rg(0, 5) = RTD_160.Text
        Else
            num_nodes_rg(0, 5) = 0
        End If
        calc_ntw()
    End Sub


    ''' <summary>
    ''' The TC boxes fill row 1, with the same suffix-to-column order as the RTD boxes.
    ''' </summary>
    Private Sub TC_5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TC_5.TextChanged
        check_for_number(TC_5)
        If TC_5.Text <> "" Then
            System.Convert.ToInt32(TC_5.Text)
            num_nodes_rg(1, 0) = TC_5.Text
        Else
            num_nodes_rg(1, 0) = 0
        End If
        calc_ntw()
    End Sub


    ''' <summary>
    ''' Row 1, column 1.
    ''' </summary>
    Private Sub TC_10_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TC_10.TextChanged
        check_for_number(TC_10)
        If TC_10.Text <> "" Then
            System.Convert.ToInt32(TC_10.Text)
            num_nodes_rg(1, 1) = TC_10.Text
        Else
            num_nodes_rg(1, 1) = 0
        End If
        calc_ntw()
    End Sub


    ''' <summary>
    ''' Row 1, column 2.
    ''' </summary>
    Private Sub TC_20_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TC_20.TextChanged
        check_for_number(TC_20)
        If TC_20.Text <> "" Then
            System.Convert.ToInt32(TC_20.Text)
            num_nodes_rg(1, 2) = TC_20.Text
        Else
            num_nodes_rg(1, 2) = 0
        End If
        calc_ntw()
    End Sub


    ''' <summary>
    ''' Row 1, column 3.
    ''' </summary>
    Private Sub TC_40_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TC_40.TextChanged
        check_for_number(TC_40)
        If TC_40.Text <> "" Then
            System.Convert.ToInt32(TC_40.Text)
            num_nodes_rg(1, 3) = TC_40.Text
        Else
            num_nodes_rg(1, 3) = 0
        End If
        calc_ntw()
    End Sub


    ''' <summary>
    ''' Row 1, column 4.
    ''' </summary>
    Private Sub TC_80_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TC_80.TextChanged
        check_for_number(TC_80)
        If TC_80.Text <> "" Then
            System.Convert.ToInt32(TC_80.Text)
            num_nodes_rg(1, 4) = TC_80.Text
        Else
            num_nodes_rg(1, 4) = 0
        End If
        calc_ntw()
    End Sub


    ''' <summary>
    ''' Row 1, column 5.
    ''' </summary>
    Private Sub TC_160_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TC_160.TextChanged
        check_for_number(TC_160)
        If TC_160.Text <> "" Then
            System.Convert.ToInt32(TC_160.Text)
            num_nodes_rg(1, 5) = TC_160.Text
        Else
            num_nodes_rg(1, 5) = 0
        End If
        calc_ntw()
    End Sub


    ''' <summary>
    ''' The DI boxes write row 3, and the AI boxes further down write row 2. Row numbers follow the
    ''' layout of num_nodes_rg, not the order of the handlers here, so check the row index when
    ''' copying a handler.
    ''' </summary>
    Private Sub DI_5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DI_5.TextChanged
        check_for_number(DI_5)
        If DI_5.Text <> "" Then
            System.Convert.ToInt32(DI_5.Text)
            num_nodes_rg(3, 0) = DI_5.Text
        Else
            num_nodes_rg(3, 0) = 0
        End If
        calc_ntw()
    End Sub


    ''' <summary>
    ''' Row 3, column 1.
    ''' </summary>
    Private Sub DI_10_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DI_10.TextChanged
        check_for_number(DI_10)
        If DI_10.Text <> "" Then
            System.Convert.ToInt32(DI_10.Text)
            num_nodes_rg(3, 1) = DI_10.Text
        Else
            num_nodes_rg(3, 1) = 0
        End If
        calc_ntw()
    End Sub


    ''' <summary>
    ''' Row 3, column 2.
    ''' </summary>
    Private Sub DI_20_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DI_20.TextChanged
        check_for_number(DI_20)
        If DI_20.Text <> "" Then
            System.Convert.ToInt32(DI_20.Text)
            num_nodes_rg(3, 2) = DI_20.Text
        Else
            num_nodes_rg(3, 2) = 0
        End If
        calc_ntw()
    End Sub


    ''' <summary>
    ''' Row 3, column 3.
    ''' </summary>
    Private Sub DI_40_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DI_40.TextChanged
        check_for_number(DI_40)
        If DI_40.Text <> "" Then
            System.Convert.ToInt32(DI_40.Text)
            num_nodes_rg(3, 3) = DI_40.Text
        Else
            num_nodes_rg(3, 3) = 0
        End If
        calc_ntw()
    End Sub


    ''' <summary>
    ''' Row 3, column 4.
    ''' </summary>
    Private Sub DI_80_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DI_80.TextChanged
        check_for_number(DI_80)
        If DI_80.Text <> "" Then
            System.Convert.ToInt32(DI_80.Text)
            num_nodes_rg(3, 4) = DI_80.Text
        Else
            num_nodes_rg(3, 4) = 0
        End If
        calc_ntw()
    End Sub


    ''' <summary>
    ''' Row 3, column 5.
    ''' </summary>
    Private Sub DI_160_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DI_160.TextChanged
        check_for_number(DI_160)
        If DI_160.Text <> "" Then
            System.Convert.ToInt32(DI_160.Text)
            num_nodes_rg(3, 5) = DI_160.Text
        Else
            num_nodes_rg(3, 5) = 0
        End If
        calc_ntw()
    End Sub


    ''' <summary>
    ''' The AI boxes fill row 2, between the TC and DI rows.
    ''' </summary>
    Private Sub AI_5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AI_5.TextChanged
        check_for_number(AI_5)
        If AI_5.Text <> "" Then
            System.Convert.ToInt32(AI_5.Text)
            num_nodes_rg(2, 0) = AI_5.Text
        Else
            num_nodes_rg(2, 0) = 0
        End If
        calc_ntw()
    End Sub


    ''' <summary>
    ''' Row 2, column 1.
    ''' </summary>
    Private Sub AI_10_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AI_10.TextChanged
        check_for_number(AI_10)
        If AI_10.Text <> "" Then
            System.Convert.ToInt32(AI_10.Text)
            num_nodes_rg(2, 1) = AI_10.Text
        Else
            num_nodes_rg(2, 1) = 0
        End If
        calc_ntw()
    End Sub


    ''' <summary>
    ''' Row 2, column 2.
    ''' </summary>
    Private Sub AI_20_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AI_20.TextChanged
        check_for_number(AI_20)
        If AI_20.Text <> "" Then
            System.Convert.ToInt32(AI_20.Text)
            num_nodes_rg(2, 2) = AI_20.Text
        Else
            num_nodes_rg(2, 2) = 0
        End If
        calc_ntw()
    End Sub


    ''' <summary>
    ''' Row 2, column 3.
    ''' </summary>
    Private Sub AI_40_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AI_40.TextChanged
        check_for_number(AI_40)
        If AI_40.Text <> "" Then
            System.Convert.ToInt32(AI_40.Text)
            num_nodes_rg(2, 3) = AI_40.Text
        Else
            num_nodes_rg(2, 3) = 0
        End If
        calc_ntw()
    End Sub


    ''' <summary>
    ''' Row 2, column 4.
    ''' </summary>
    Private Sub AI_80_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AI_80.TextChanged
        check_for_number(AI_80)
        If AI_80.Text <> "" Then
            System.Convert.ToInt32(AI_80.Text)
            num_nodes_rg(2, 4) = AI_80.Text
        Else
            num_nodes_rg(2, 4) = 0
        End If
        calc_ntw()
    End Sub


    ''' <summary>
    ''' Row 2, column 5.
    ''' </summary>
    Private Sub AI_160_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AI_160.TextChanged
        check_for_number(AI_160)
        If AI_160.Text <> "" Then
            System.Convert.ToInt32(AI_160.Text)
            num_nodes_rg(2, 5) = AI_160.Text
        Else
            num_nodes_rg(2, 5) = 0
        End If
        calc_ntw()
    End Sub

    ''' <summary>
    ''' The AO_RDBK boxes fill row 4, same column order.
    ''' </summary>
    Private Sub AO_RDBK_5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AO_RDBK_5.TextChanged
        check_for_number(AO_RDBK_5)
        If AO_RDBK_5.Text <> "" Then
            System.Convert.ToInt32(AO_RDBK_5.Text)
            num_nodes_rg(4, 0) = AO_RDBK_5.Text
        Else
            num_nodes_rg(4, 0) = 0
        End If
        calc_ntw()
    End Sub


    ''' <summary>
    ''' Row 4, column 1.
    ''' </summary>
    Private Sub AO_RDBK_10_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AO_RDBK_10.TextChanged
        check_for_number(AO_RDBK_10)
        If AO_RDBK_10.Text <> "" Then
            System.Convert.ToInt32(AO_RDBK_10.Text)
            num_nodes_rg(4, 1) = AO_RDBK_10.Text
        Else
            num_nodes_rg(4, 1) = 0
        End If
        calc_ntw()
    End Sub


    ''' <summary>
    ''' Row 4, column 2.
    ''' </summary>
    Private Sub AO_RDBK_20_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AO_RDBK_20.TextChanged
        check_for_number(AO_RDBK_20)
        If AO_RDBK_20.Text <> "" Then
            System.Convert.ToInt32(AO_RDBK_20.Text)
            num_nodes_rg(4, 2) = AO_RDBK_20.Text
        Else
            num_nodes_rg(4, 2) = 0
        End If
        calc_ntw()
    End Sub


    ''' <summary>
    ''' Row 4, column 3.
    ''' </summary>
    Private Sub AO_RDBK_40_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AO_RDBK_40.TextChanged
        check_for_number(AO_RDBK_40)
        If AO_RDBK_40.Text <> "" Then
            System.Convert.ToInt32(AO_RDBK_40.Text)
            num_nodes_rg(4, 3) = AO_RDBK_40.Text
        Else
            num_nodes_rg(4, 3) = 0
        End If
        calc_ntw()
    End Sub


    ''' <summary>
    ''' Row 4, column 4.
    ''' </summary>
    Private Sub AO_RDBK_80_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AO_RDBK_80.TextChanged
        check_for_number(AO_RDBK_80)
        If AO_RDBK_80.Text <> "" Then
            System.Convert.ToInt32(AO_RDBK_80.Text)
            num_nodes_rg(4, 4) = AO_RDBK_80.Text
        Else
            num_nodes_rg(4, 4) = 0
        End If
        calc_ntw()
    End Sub


    ''' <summary>
    ''' Row 4, column 5.
    ''' </summary>
    Private Sub AO_RDBK_160_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AO_RDBK_160.TextChanged
        check_for_number(AO_RDBK_160)
        If AO_RDBK_160.Text <> "" Then
            System.Convert.ToInt32(AO_RDBK_160.Text)
            num_nodes_rg(4, 5) = AO_RDBK_160.Text
        Else
            num_nodes_rg(4, 5) = 0
        End If
        calc_ntw()
    End Sub


    ''' <summary>
    ''' The DO_RDBK boxes go to row 5. This suffix-5 box writes column 0, following the same
    ''' cleaning, store and recalculate steps as every other handler.
    ''' </summary>
    Private Sub DO_RDBK_5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DO_RDBK_5.TextChanged
        check_for_number(DO_RDBK_5)
        If DO_RDBK_5.Text <> "" Then
            System.Convert.ToInt32(DO_RDBK_5.Text)
            num_nodes_rg(5, 0) = DO_RDBK_5.Text
        Else
            num_nodes_rg(5, 0) = 0
        End If
        calc_ntw()
    End Sub

End Class
