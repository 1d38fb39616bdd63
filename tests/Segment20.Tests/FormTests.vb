' Windows Forms must not run on two threads at once.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the form the program creates, its default instance, which Figure.vb also reads. Each
''' test gets that instance anew and shown, as the program's start does. The figure is diameter 2
''' and central angle 90°, its inputs typed with eight decimals.
''' </summary>
Public Class FormTests
    ReadOnly form As Segment_20.Form1
    ReadOnly fields As TextBox()
    ''' <summary>
    ''' Inputs in field order diameter, arc, chord, angle, height, with the comma decimal separator;
    ''' for radius 1 and 90°, arc = π/2, chord = 2·sin 45° and height = 1 − cos 45°.
    ''' </summary>
    ReadOnly typed As String() = {"2", "1,57079633", "1,41421356", "90", "0,29289322"}
    ''' <summary>
    ''' Expected text of all nine fields at three decimals: circumference 2π = 6,283, circle area π
    ''' = 3,142, sector area π/4 = 0,785 and segment area π/4 − 1/2 = 0,285.
    ''' </summary>
    ReadOnly shown As String() = {"2,000", "1,571", "1,414", "90,000", "0,293", "6,283", "3,142", "0,285", "0,785"}
    ReadOnly highlight As Color = Color.FromArgb(255, 255, 220, 80)

    Public Sub New()
        ' Setting the default instance to Nothing makes the next read create a new form, so no
        ' test inherits state left by an earlier one.
        Segment_20.My.MyProject.Forms.Form1 = Nothing
        form = Segment_20.My.MyProject.Forms.Form1
        form.Show()
        ' Order matches typed and shown, so index i names the same quantity in all three arrays.
        fields = {form.tbDiameter, form.tbArc, form.tbChord, form.tbAngle, form.tbHeight,
                  form.tbCircle, form.tbCircleArea, form.tbSegmentArea, form.tbSectorArea}
    End Sub

    ''' <summary>Checks the pair's radio button, types its two inputs and presses "Вычислить".</summary>
    Private Sub Calculate(rb As RadioButton, first As Integer, second As Integer)
        ' The radio button goes first because choosing a pair clears every field and would wipe
        ' text typed before it.
        rb.Checked = True
        fields(first).Text = typed(first)
        fields(second).Text = typed(second)
        form.btnCalculate.PerformClick()
    End Sub

    ''' <summary>Raises a mouse or key event through the control's own On... method.</summary>
    Private Shared Sub Raise(target As Control, method As String, e As EventArgs)
        ' The On... methods are protected, hence NonPublic, and the overload is matched on the
        ' exact runtime type of e. The same e object is passed in, so Handled or SuppressKeyPress
        ' set by handlers is visible to the caller.
        target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(target, {e})
    End Sub

    Private Function Pixel(x As Integer, y As Integer) As Integer
        ' Reads the bitmap held in PictBox.Image, so it sees what was drawn into it rather than
        ' the screen.
        Return CType(form.PictBox.Image, Bitmap).GetPixel(x, y).ToArgb()
    End Function

    Private Function Texts() As String()
        Return Array.ConvertAll(fields, Function(tb) tb.Text)
    End Function

    <Fact>
    Public Sub StartChecksFirstPairAndOpensItsFields()
        Assert.True(form.rb0.Checked)
        Assert.False(form.tbDiameter.ReadOnly)
        Assert.False(form.tbArc.ReadOnly)
        Assert.True(form.tbChord.ReadOnly And form.tbAngle.ReadOnly And form.tbHeight.ReadOnly)
    End Sub

    <Fact>
    Public Sub ChoosingPairOpensItsFieldsAndClears()
        Calculate(form.rb1, 0, 2)
        Assert.True(form.btnAltSolution.Visible)
        ' Pair 7 is chord and angle, so only those two fields become editable.
        form.rb7.Checked = True
        Assert.Equal({True, True, False, False, True}, Array.ConvertAll(fields.Take(5).ToArray(), Function(tb) tb.ReadOnly))
        Assert.All(Texts(), Sub(text) Assert.Equal("", text))
        Assert.False(form.btnAltSolution.Visible)
    End Sub

    <Theory>
    <InlineData(0, 0, 1)>
    <InlineData(1, 0, 2)>
    <InlineData(2, 0, 3)>
    <InlineData(3, 0, 4)>
    <InlineData(4, 1, 2)>
    <InlineData(5, 1, 3)>
    <InlineData(6, 1, 4)>
    <InlineData(7, 2, 3)>
    <InlineData(8, 2, 4)>
    <InlineData(9, 3, 4)>
    Public Sub CalculateFillsOtherFieldsAndDrawsCircle(pair As Integer, first As Integer, second As Integer)
        Dim rb = CType(form.GroupBox1.Controls("rb" & pair), RadioButton)
        Calculate(rb, first, second)
        For i = 0 To 8
            ' The two typed fields are left out of the check.
            If i <> first And i <> second Then Assert.Equal(shown(i), fields(i).Text)
        Next
        ' The circle's left edge, on the canvas's middle row, is drawn in white.
        Assert.Equal(Color.White.ToArgb(), Pixel(20, 140))
    End Sub

    <Fact>
    Public Sub AlternativeSolutionTogglesSegmentsInRoundingFormat()
        form.rb1.Checked = True
        form.tbDiameter.Text = "2"
        form.tbChord.Text = "1,4142"
        form.btnCalculate.PerformClick()
        Assert.True(form.btnAltSolution.Visible)
        Dim changed = Function() {form.tbAngle.Text, form.tbArc.Text, form.tbHeight.Text, form.tbSegmentArea.Text, form.tbSectorArea.Text}
        ' Values for the major segment from the same chord: 360 − 89,999 = 270,001, arc 3π/2,
        ' height 2 − 0,293, segment area π − 0,285 and sector area 3π/4.
        Dim major = {"270,001", "4,712", "1,707", "2,856", "2,356"}
        form.btnAltSolution.PerformClick()
        Assert.Equal(major, changed())
        form.btnAltSolution.PerformClick()
        Assert.Equal({"89,999", "1,571", "0,293", "0,285", "0,785"}, changed())
        form.btnAltSolution.PerformClick()
        ' After three toggles the form shows the major segment; recalculating returns it to the
        ' minor one, so the next toggle again gives major.
        form.btnCalculate.PerformClick()
        form.btnAltSolution.PerformClick()
        Assert.Equal(major, changed())
    End Sub

    <Theory>
    <InlineData(0, 0, 1, 0, "")>
    <InlineData(0, 0, 1, 1, "0")>
    <InlineData(1, 0, 2, 2, "3")>
    <InlineData(0, 0, 1, 0, ",")>
    Public Sub WrongInputShowsMessageAndCalculatesNothing(pair As Integer, first As Integer, second As Integer, wrong As Integer, text As String)
        ' A first calculation fills the fields, so the test can check that the wrong input leaves
        ' them untouched. A chord of 3 cannot fit a circle of diameter 2.
        Calculate(CType(form.GroupBox1.Controls("rb" & pair), RadioButton), first, second)
        Dim before = Texts()
        fields(wrong).Text = text
        ' Only the edited field is expected to differ from the earlier results.
        before(wrong) = text
        ' MessageBox.Show is modal: a timer started before the click finds the box and closes it.
        Dim seen As Boolean
        ' This timer ticks on the UI thread, so it runs while the click waits on the modal box. If
        ' no box opens, seen stays False.
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick,
                Sub()
                    For Each box As Form In Application.OpenForms
                        ' The box is recognised by its caption.
                        If box.Text = "Ошибка во входных данных" Then seen = True : box.Close() : Exit For
                    Next
                End Sub
            timer.Start()
            form.btnCalculate.PerformClick()
        End Using
        Assert.True(seen)
        Assert.Equal(before, Texts())
    End Sub

    <Theory>
    <InlineData("", "a"c, True)>
    <InlineData("", "5"c, False)>
    <InlineData("1,5", ","c, True)>
    <InlineData("1", "."c, True)>
    Public Sub InputFieldFiltersKeys(text As String, key As Char, refused As Boolean)
        ' The text is set first because the filter accepts or refuses a key depending on the text
        ' already in the field, such as an existing comma.
        form.tbDiameter.Text = text
        Dim e As New KeyPressEventArgs(key)
        Raise(form.tbDiameter, "OnKeyPress", e)
        Assert.Equal(refused, e.Handled)
    End Sub

    <Fact>
    Public Sub EnterInRoundingIsSwallowed()
        Dim e As New KeyEventArgs(Keys.Enter)
        Raise(form.udRound, "OnKeyDown", e)
        Assert.True(e.SuppressKeyPress)
    End Sub

    <Fact>
    Public Sub RoundingReshowsResults()
        Calculate(form.rb0, 0, 1)
        ' Changing the rounding reformats the stored results without a new calculation: 1,414
        ' becomes 1,4 and 0,785 becomes 0,8.
        form.udRound.Value = 1
        Assert.Equal({"1,4", "90,0", "0,3", "0,8"}, {form.tbChord.Text, form.tbAngle.Text, form.tbHeight.Text, form.tbSectorArea.Text})
    End Sub

    <Fact>
    Public Sub HoveringLabelHighlightsItsElement()
        Calculate(form.rb0, 0, 1)
        Raise(form.lbChord, "OnMouseEnter", EventArgs.Empty)
        Assert.Equal(Color.AliceBlue, form.lbChord.BackColor)
        ' The chord runs at height 20 + 0,293 * 120 across the canvas's middle column.
        Assert.Equal(highlight.ToArgb(), Pixel(140, 55))
        Raise(form.lbChord, "OnMouseLeave", EventArgs.Empty)
        Assert.Equal({Color.LightSlateGray, Color.AliceBlue}, {form.lbChord.BackColor, form.lbChord.ForeColor})
        ' Leaving the label redraws the chord without the highlight.
        Assert.NotEqual(highlight.ToArgb(), Pixel(140, 55))
    End Sub

    <Fact>
    Public Sub ClearEmptiesAllFields()
        Calculate(form.rb0, 0, 1)
        form.btnClear.PerformClick()
        Assert.All(Texts(), Sub(text) Assert.Equal("", text))
    End Sub

    <Fact>
    Public Sub HelpFileIsCompiledBesideProgram()
        ' CodeBase is a file URI; LocalPath turns it into the folder the program's assembly was
        ' loaded from.
        Dim file = IO.Path.Combine(IO.Path.GetDirectoryName(New Uri(GetType(Segment_20.Form1).Assembly.CodeBase).LocalPath), "SegmentHelp.chm")
        ' A compiled CHM help file starts with the four ASCII bytes "ITSF".
        Assert.Equal("ITSF", Text.Encoding.ASCII.GetString(IO.File.ReadAllBytes(file), 0, 4))
    End Sub
End Class
