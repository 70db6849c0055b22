' Drives Form1 as the program shows it. At 500 the slot is 250 wide, so a rate group 40 RTD may
' start no later than slot (4000 - 1200) \ 250 - 1 = 10, and input slot s paints column 63 - s.
Public Class Form1Tests

    ''' <summary>
    ''' Show raises Load, so whatever setup the form does there has run before a test reads its
    ''' controls; each caller disposes the form through Using.
    ''' </summary>
    Private Shared Function ShowForm() As Form1
        Dim form As New Form1()
        form.Show()
        Return form
    End Function

    ''' <summary>
    ''' AppendText adds to whatever the box already holds and raises TextChanged, so the form
    ''' recalculates as if the digits were typed; a box must be cleared first to replace its count
    ''' rather than extend it.
    ''' </summary>
    Private Shared Sub TypeInto(ByVal form As Form1, ByVal box As String, ByVal text As String)
        CType(form.Controls(box), TextBox).AppendText(text)
    End Sub

    Private Shared Function Shown(ByVal form As Form1, ByVal name As String) As Boolean
        ' Line shapes are not controls and are not found in Controls, so the name is first read as
        ' a non-public instance property of Form1; a Shape reports its own Visible, and anything
        ' else falls back to the control of that name. Each name passed must exist as such a
        ' property, or GetValue is called on Nothing.
        Dim line = TryCast(GetType(Form1).GetProperty(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form), Microsoft.VisualBasic.PowerPacks.Shape)
        Return If(line IsNot Nothing, line.Visible, form.Controls(name).Visible)
    End Function

    Private Shared Function Grid(ByVal form As Form1, ByVal name As String) As DataGridView
        Return CType(form.Controls(name), DataGridView)
    End Function

    ' Every column not named in painted must be left in the control colour.
    Private Shared Sub AssertPainted(ByVal form As Form1, ByVal name As String, ByVal painted As Dictionary(Of Integer, Color))
        ' Only row 0 is checked, one cell per column. The = on Color also compares whether the
        ' colour is a named one, so the form must use these exact named colours, not equal ARGB
        ' values.
        Dim view = Grid(form, name)
        For column = 0 To view.ColumnCount - 1
            Dim expected = If(painted.ContainsKey(column), painted(column), SystemColors.Control)
            Assert.True(expected = view(column, 0).Style.BackColor, name & " column " & column & ": " & view(column, 0).Style.BackColor.ToString())
        Next
    End Sub

    ''' <summary>
    ''' Each missed row reads as its text and first subitem joined by a space, such as "AI 40", so
    ''' every item needs at least two subitems.
    ''' </summary>
    Private Shared Function Missed(ByVal form As Form1, ByVal list As String) As String()
        Return CType(form.Controls(list), ListView).Items.Cast(Of ListViewItem)().Select(Function(item) item.Text & " " & item.SubItems(1).Text).ToArray()
    End Function

    ' A count past what the slot tables hold ends in a message box. This closes each one the form
    ' opens while action runs.
    Private Shared Sub CloseMessageBoxesDuring(ByVal action As Action)
        ' This is a Windows Forms timer, so Tick runs on the UI thread, and only while messages
        ' are pumped, as they are inside a modal dialog; Using stops the timer once action
        ' returns.
        Using closer As New Timer With {.Interval = 100}
            AddHandler closer.Tick, Sub()
                                        ' ToList takes a copy first, because closing a form
                                        ' changes OpenForms while it would be enumerated.
                                        For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(open) open.Modal).ToList()
                                            box.Close()
                                        Next
                                    End Sub
            closer.Start()
            action()
        End Using
    End Sub

    <Fact>
    Public Sub StartChoosesBaud500WithEmptyGridsAndNoWarning()
        Using form = ShowForm()
            Assert.Equal("500", CType(form.Controls("Baud"), ComboBox).SelectedItem)
            ' At 500 the grids hold 64 slots of 250, matching the slot counts in the baud theory
            ' below.
            Assert.Equal(64, Grid(form, "DataGridView1").ColumnCount)
            Assert.Equal(64, Grid(form, "DataGridView2").ColumnCount)
            AssertPainted(form, "DataGridView1", New Dictionary(Of Integer, Color))
            For Each name In {"Label43", "Label44", "Label45", "Label46", "LineShape8", "LineShape14"}
                Assert.False(Shown(form, name), name)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub InputsAreLaidRightToLeftByTypeOffsetAndColouredByRateGroup()
        Using form = ShowForm()
            TypeInto(form, "RTD_40", "2")  ' slots 10 and 9
            TypeInto(form, "AI_40", "1")   ' (4000 - 450) rounded down to 3500: slot 13
            TypeInto(form, "TC_80", "1")   ' (8000 - 1200) \ 250 = 27: slot 26
            ' Input slot s is column 63 - s: slots 10 and 9 give 54 and 53, slot 13 gives 50, slot
            ' 26 gives 37. Rate group 40 is MediumPurple and 80 is SandyBrown.
            AssertPainted(form, "DataGridView1", New Dictionary(Of Integer, Color) From {
                {53, Color.MediumPurple}, {54, Color.MediumPurple}, {50, Color.MediumPurple}, {37, Color.SandyBrown}})
            AssertPainted(form, "DataGridView2", New Dictionary(Of Integer, Color))
            Assert.False(Shown(form, "Label45"))
        End Using
    End Sub

    <Fact>
    Public Sub OutputsAreLaidLeftToRight()
        Using form = ShowForm()
            TypeInto(form, "AO_40", "2")  ' (4000 - 200) \ 250 = 15: slots 14 and 13
            TypeInto(form, "DO_80", "1")  ' (8000 - 200) \ 250 = 31: slot 30
            ' Output slots are not mirrored, so slots 13, 14 and 30 are columns 13, 14 and 30.
            AssertPainted(form, "DataGridView2", New Dictionary(Of Integer, Color) From {
                {13, Color.MediumPurple}, {14, Color.MediumPurple}, {30, Color.SandyBrown}})
            AssertPainted(form, "DataGridView1", New Dictionary(Of Integer, Color))
        End Using
    End Sub

    ' Within rate group 40: RTD and TC may use slots 0 to 10, AI, DI and DO_RDBK 0 to 13, AO_RDBK
    ' 0 to 14. Each pair of counts overfills the group, and the later pass is the one that misses.
    <Theory>
    <InlineData("RTD_40", "1", "AI_40", "14", "AI 40")>
    <InlineData("AI_40", "1", "DI_40", "14", "DI 40")>
    <InlineData("DI_40", "14", "AO_RDBK_40", "2", "AO_RDBK 40")>
    Public Sub InputPassesClaimSlotsInOrderAndListWhatMisses(ByVal first As String, ByVal firstCount As String, ByVal second As String, ByVal secondCount As String, ByVal expected As String)
        Using form = ShowForm()
            ' The second count goes in while it still fits on its own. For example, AI 14 fills
            ' slots 0 to 13, then RTD 1 takes slot 10, leaving AI one short, so "AI 40" is listed.
            TypeInto(form, second, secondCount)
            TypeInto(form, first, firstCount)
            Assert.Equal({expected}, Missed(form, "ListView1"))
            Assert.Empty(Missed(form, "ListView2"))
            ' Label45 stands for a missed slot, and Label46 for the gap warning, which stays
            ' hidden here.
            Assert.True(Shown(form, "Label45"))
            Assert.False(Shown(form, "Label46"))
        End Using
    End Sub

    <Fact>
    Public Sub OutputThatDoesNotFitIsListed()
        Using form = ShowForm()
            ' Two AOs and a single slot, so one misses and the whole group is listed.
            TypeInto(form, "AO_5", "2")  ' (500 - 200) \ 250 = 1: only slot 0
            Assert.Equal({"AO 5"}, Missed(form, "ListView2"))
            Assert.Empty(Missed(form, "ListView1"))
            Assert.True(Shown(form, "Label45"))
        End Using
    End Sub

    ' The fastest group is 5 (one AO): 5000 - 250 * (RTD count + 1) must stay at 1000 or more.
    <Fact>
    Public Sub MarginUnderFourSlotsShowsGapWarning()
        Using form = ShowForm()
            TypeInto(form, "AO_5", "1")
            TypeInto(form, "RTD_160", "15")
            Assert.False(Shown(form, "Label46"))
            Assert.False(Shown(form, "Label45"))
            CType(form.Controls("RTD_160"), TextBox).Clear()
            ' 16 RTDs give 5000 - 250 * 17 = 750, under 1000, where 15 gave exactly 1000. The text
            ' is cleared first, because appending would make 1516.
            TypeInto(form, "RTD_160", "16")
            Assert.True(Shown(form, "Label46"))
            Assert.True(Shown(form, "Label45"))
            Assert.Empty(Missed(form, "ListView1"))
            Assert.Empty(Missed(form, "ListView2"))
        End Using
    End Sub

    <Fact>
    Public Sub RateGroup10ShowsMarkersAndCapsTheSlots()
        Using form = ShowForm()
            ' With a rate group 10 count, input slots 40 to 63 (columns 0 to 23) and output slots
            ' 40 to 63 are grey. The RTD drops to slot 39, column 24, and the AI at slot 1 is
            ' column 62.
            TypeInto(form, "RTD_160", "1")  ' slot 58, column 5
            TypeInto(form, "AI_10", "1")    ' slot 1; the RTD is held to slot 10000 \ 250 - 1 = 39
            Dim inputs As New Dictionary(Of Integer, Color) From {{62, Color.Cyan}, {24, Color.DarkKhaki}}
            Dim outputs As New Dictionary(Of Integer, Color)
            For column = 0 To 23
                inputs(column) = Color.Gray
                outputs(63 - column) = Color.Gray
            Next
            AssertPainted(form, "DataGridView1", inputs)
            AssertPainted(form, "DataGridView2", outputs)
            For Each name In {"Label43", "Label44", "LineShape8", "LineShape14"}
                Assert.True(Shown(form, name), name)
            Next

            CType(form.Controls("AI_10"), TextBox).Clear()
            ' Once AI_10 is empty, the cap and markers go, and the RTD returns to slot 58, column
            ' 5.
            AssertPainted(form, "DataGridView1", New Dictionary(Of Integer, Color) From {{5, Color.DarkKhaki}})
            For Each name In {"Label43", "Label44", "LineShape8", "LineShape14"}
                Assert.False(Shown(form, name), name)
            Next
        End Using
    End Sub

    ' A rate group 40 RTD lands in slot (2800 \ slot width) - 1, painted from the last column.
    <Theory>
    <InlineData(0, 16, 14)>
    <InlineData(1, 32, 27)>
    <InlineData(3, 128, 106)>
    Public Sub AnotherBaudRateResizesAndRecalculates(ByVal index As Integer, ByVal slots As Integer, ByVal column As Integer)
        Using form = ShowForm()
            TypeInto(form, "RTD_40", "1")
            ' The baud changes after the count is typed, so the existing count is laid again. At
            ' index 1 the slot is 500 wide, so 2800 \ 500 - 1 = 4 gives column 31 - 4 = 27.
            CType(form.Controls("Baud"), ComboBox).SelectedIndex = index
            Assert.Equal(slots, Grid(form, "DataGridView1").ColumnCount)
            Assert.Equal(slots, Grid(form, "DataGridView2").ColumnCount)
            AssertPainted(form, "DataGridView1", New Dictionary(Of Integer, Color) From {{column, Color.MediumPurple}})
        End Using
    End Sub

    <Fact>
    Public Sub CountBoxKeepsDigitsAndEmptyCountsAsZero()
        Using form = ShowForm()
            Dim box = CType(form.Controls("RTD_40"), TextBox)
            box.AppendText("3x")
            Assert.Equal("3", box.Text)
            ' The x is dropped, and three RTDs take slots 10, 9 and 8, which are columns 53, 54
            ' and 55.
            AssertPainted(form, "DataGridView1", New Dictionary(Of Integer, Color) From {
                {53, Color.MediumPurple}, {54, Color.MediumPurple}, {55, Color.MediumPurple}})
            box.Clear()
            AssertPainted(form, "DataGridView1", New Dictionary(Of Integer, Color))
            ' Digits that would take the count past Int32 are refused as they are typed.
            CloseMessageBoxesDuring(Sub() box.AppendText("99999999999"))
            ' A tenth nine would make 9,999,999,999, past Int32's 2,147,483,647, so only nine
            ' digits stay, and that count overfills the slots and raises a message box.
            Assert.Equal("999999999", box.Text)
        End Using
    End Sub

End Class
