' Handles edits to the count boxes on the main form and a few menu clicks, and declares two
' structures used elsewhere in the program. Each count box's TextChanged handler checks its text
' with check_for_number, writes the value (or 0 when blank) into one cell of the shared
' num_nodes_rg table, and then calls calc_ntw, so the cell is updated before the recalculation
' reads it. Discrete readback boxes write row 5, analog output boxes write row 6 and discrete
' output boxes write row 7, and the box suffix chooses the column. A baud rate change triggers the
' same recalculation, and the menu items open a help document or show an about box.
Imports System.Diagnostics


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "events"
#Region "Discrete Rdbk Changed"
    ''' <summary>
    ''' The readback suffixes map to columns in doubling order: _10 goes to column 1, _20 to 2, _40
    ''' to 3, _80 to 4 and _160 to 5, and no handler here writes column 0 of row 5.
    ''' </summary>
    Private Sub DO_RDBK_10_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DO_RDBK_10.TextChanged
        ' check_for_number is given the box before its Text is read below, so whatever text it
        ' leaves in the box is what gets tested and stored.
        check_for_number(DO_RDBK_10)
        If DO_RDBK_10.Text <> "" Then
            ' Convert.ToInt32 raises FormatException for text that is not a whole number, or
            ' OverflowException beyond the Integer range. There is no Try in this handler, so the
            ' exception leaves it before the cell is written or calc_ntw runs.
            Convert.ToInt32(DO_RDBK_10.Text)
            ' The table is an Integer array, so the box text is stored as its number.
            num_nodes_rg(5, 1) = DO_RDBK_10.Text
        Else
            ' A cleared box stores 0 rather than keeping the old value; for example, deleting "12"
            ' from the box drops cell (5,1) from 12 to 0 before calc_ntw runs.
            num_nodes_rg(5, 1) = 0
        End If
        ' calc_ntw runs after both branches, including the blank one, so the recalculation sees
        ' the cell as it now stands.
        calc_ntw()
    End Sub
    Private Sub DO_RDBK_20_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DO_RDBK_20.TextChanged
        check_for_number(DO_RDBK_20)
        If DO_RDBK_20.Text <> "" Then
            Convert.ToInt32(DO_RDBK_20.Text)
            num_nodes_rg(5, 2) = DO_RDBK_20.Text
        Else
            num_nodes_rg(5, 2) = 0
        End If
        calc_ntw()
    End Sub
    Private Sub DO_RDBK_40_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DO_RDBK_40.TextChanged
        check_for_number(DO_RDBK_40)
        If DO_RDBK_40.Text <> "" Then
            Convert.ToInt32(DO_RDBK_40.Text)
            num_nodes_rg(5, 3) = DO_RDBK_40.Text
        Else
            num_nodes_rg(5, 3) = 0
        End If
        calc_ntw()
    End Sub
    Private Sub DO_RDBK_80_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DO_RDBK_80.TextChanged
        check_for_number(DO_RDBK_80)
        If DO_RDBK_80.Text <> "" Then
            Convert.ToInt32(DO_RDBK_80.Text)
            num_nodes_rg(5, 4) = DO_RDBK_80.Text
        Else
            num_nodes_rg(5, 4) = 0
        End If
        calc_ntw()
    End Sub
    Private Sub DO_RDBK_160_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DO_RDBK_160.TextChanged
        check_for_number(DO_RDBK_160)
        If DO_RDBK_160.Text <> "" Then
            Convert.ToInt32(DO_RDBK_160.Text)
            num_nodes_rg(5, 5) = DO_RDBK_160.Text
        Else
            num_nodes_rg(5, 5) = 0
        End If
        calc_ntw()
    End Sub

#End Region

#Region "Analog Out Textchanged"
    ''' <summary>
    ''' Analog output boxes fill row 6 starting at column 0: _5 goes to column 0, _10 to 1, _20 to
    ''' 2, _40 to 3, _80 to 4 and _160 to 5.
    ''' </summary>
    Private Sub AO_5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AO_5.TextChanged
        check_for_number(AO_5)
        If AO_5.Text <> "" Then
            Convert.ToInt32(AO_5.Text)
            num_nodes_rg(6, 0) = AO_5.Text
        Else
            num_nodes_rg(6, 0) = 0
        End If
        calc_ntw()
    End Sub
    Private Sub AO_10_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AO_10.TextChanged
        check_for_number(AO_10)
        If AO_10.Text <> "" Then
            Convert.ToInt32(AO_10.Text)
            num_nodes_rg(6, 1) = AO_10.Text
        Else
            num_nodes_rg(6, 1) = 0
        End If
        calc_ntw()
    End Sub
    Private Sub AO_20_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AO_20.TextChanged
        check_for_number(AO_20)
        If AO_20.Text <> "" Then
            Convert.ToInt32(AO_20.Text)
            num_nodes_rg(6, 2) = AO_20.Text
        Else
            num_nodes_rg(6, 2) = 0
        End If
        calc_ntw()
    End Sub
    Private Sub AO_40_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AO_40.TextChanged
        check_for_number(AO_40)
        If AO_40.Text <> "" Then
            Convert.ToInt32(AO_40.Text)
            num_nodes_rg(6, 3) = AO_40.Text
        Else
            num_nodes_rg(6, 3) = 0
        End If
        calc_ntw()
    End Sub
    Private Sub AO_80_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AO_80.TextChanged
        check_for_number(AO_80)
        If AO_80.Text <> "" Then
            Convert.ToInt32(AO_80.Text)
            num_nodes_rg(6, 4) = AO_80.Text
        Else
            num_nodes_rg(6, 4) = 0
        End If
        calc_ntw()
    End Sub
    Private Sub AO_160_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AO_160.TextChanged
        check_for_number(AO_160)
        If AO_160.Text <> "" Then
            Convert.ToInt32(AO_160.Text)
            num_nodes_rg(6, 5) = AO_160.Text
        Else
            num_nodes_rg(6, 5) = 0
        End If
        calc_ntw()
    End Sub
#End Region

#Region "Discrete Out Textchanged"
    ''' <summary>
    ''' Discrete output boxes use the same column order as the analog outputs but write row 7, from
    ''' _5 at column 0 to _160 at column 5.
    ''' </summary>
    Private Sub DO_5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DO_5.TextChanged
        check_for_number(DO_5)
        If DO_5.Text <> "" Then
            Convert.ToInt32(DO_5.Text)
            num_nodes_rg(7, 0) = DO_5.Text
        Else
            ' As in the other handlers, an empty box counts as zero, so clearing DO_5 sets cell
            ' (7,0) to 0 and the next line recalculates with it.
            num_nodes_rg(7, 0) = 0
        End If
        calc_ntw()
    End Sub
    Private Sub DO_10_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DO_10.TextChanged
        check_for_number(DO_10)
        If DO_10.Text <> "" Then
            Convert.ToInt32(DO_10.Text)
            num_nodes_rg(7, 1) = DO_10.Text
        Else
            num_nodes_rg(7, 1) = 0
        End If
        calc_ntw()
    End Sub
    Private Sub DO_20_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DO_20.TextChanged
        check_for_number(DO_20)
        If DO_20.Text <> "" Then
            Convert.ToInt32(DO_20.Text)
            num_nodes_rg(7, 2) = DO_20.Text
        Else
            num_nodes_rg(7, 2) = 0
        End If
        calc_ntw()
    End Sub
    Private Sub DO_40_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DO_40.TextChanged
        check_for_number(DO_40)
        If DO_40.Text <> "" Then
            Convert.ToInt32(DO_40.Text)
            num_nodes_rg(7, 3) = DO_40.Text
        Else
            num_nodes_rg(7, 3) = 0
        End If
        calc_ntw()
    End Sub
    Private Sub DO_80_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DO_80.TextChanged
        check_for_number(DO_80)
        If DO_80.Text <> "" Then
            Convert.ToInt32(DO_80.Text)
            num_nodes_rg(7, 4) = DO_80.Text
        Else
            num_nodes_rg(7, 4) = 0
        End If
        calc_ntw()
    End Sub
    Private Sub DO_160_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DO_160.TextChanged
        check_for_number(DO_160)
        If DO_160.Text <> "" Then
            Convert.ToInt32(DO_160.Text)
            num_nodes_rg(7, 5) = DO_160.Text
        Else
            num_nodes_rg(7, 5) = 0
        End If
        calc_ntw()
    End Sub
#End Region

#Region "Baud Selection Chnage"

    Private Sub Baud_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Baud.SelectedIndexChanged
        Try
            ' Only these four selections trigger a recalculation; any other item leaves the table
            ' and its results as they were. Or evaluates every comparison, unlike OrElse, but the
            ' outcome is the same.
            If Baud.SelectedItem = "125" Or Baud.SelectedItem = "250" Or Baud.SelectedItem = "500" Or Baud.SelectedItem = "1000" Then
                calc_ntw()
            End If
        Catch excep As Exception
            ' Any exception from the comparisons or from calc_ntw is caught here and shown with
            ' this generic message instead of leaving the handler.
            MsgBox("err", MsgBoxStyle.Critical, "Error")
        End Try
    End Sub
#End Region


#End Region


#Region "Toolstrip Events"
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Try
            ' The file name has no folder, so it is resolved against the process's current working
            ' directory and opened with the program associated with .pdf. A missing file or a
            ' missing association raises an exception that is caught below.
            Process.Start("RTCNet Configuration Tool.pdf")
        Catch excep As Exception
            MsgBox("Help File Not Found", MsgBoxStyle.Critical, "Error")
        End Try
    End Sub
    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Try
            Dim msgboxstring As String
            ' Each doubled vbCrLf puts a blank line between the lines of the about text.
            msgboxstring = "Obtanix RTCNet Configuration Tool" & vbCrLf & vbCrLf & "Version V4" & vbCrLf & vbCrLf & "sw p/n 9927-2578 A" & vbCrLf & vbCrLf & "Copyright © Obtanix 2012"
            MsgBox(msgboxstring, MsgBoxStyle.Information, "About RTCNet Configuration Tool")
        Catch excep As Exception
            MsgBox("err", MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

#End Region

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click

    End Sub
End Class
#Region "structures"
''' <summary>
''' Structure holds the processing time for all of the input blocks managed by RTCNet
''' </summary>
''' <remarks>used for rtcnet</remarks>
Friend Structure ln_processing_time_type
    ''' <summary>
    ''' RTD processing time offset in units of microseconds
    ''' </summary>
    Dim rtd_offset As Integer
    ''' <summary>
    ''' Fields declared with Dim inside a Structure are Public, so any code in the assembly can set
    ''' these offsets directly; Friend on the structure keeps it inside the assembly.
    ''' </summary>
    Dim tc_offset As Integer
    ''' <summary>
    ''' Analog input processing time offset in units of microseconds
    ''' </summary>
    Dim ai_offset As Integer
    ''' <summary>
    ''' Discrete input processing time offset in units of microseconds
    ''' </summary>
    Dim di_offset As Integer
    Dim do_rdbk_offset As Integer
    Dim ao_rdbk_offset As Integer
End Structure

''' <summary>
''' Low Rate Node Mapping Message Structure
''' used to arrange input map into rate group, within rate group message number order
''' </summary>
Friend Structure ln_input_message_map_type
    ''' <summary>
    ''' A new value of this structure holds Nothing in its String fields and 0 in its Integer fields
    ''' until code assigns them.
    ''' </summary>
    Dim blockNam As String
    Dim blockCodeNam As String
    Dim rateGroup As Integer
    Dim msgOffset As Integer
    Dim msgNumber As Integer
    Dim msgType As String
    Dim redundantUsed As Integer
End Structure
#End Region
