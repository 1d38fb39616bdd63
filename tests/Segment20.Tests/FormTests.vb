' Windows Forms must not run on two threads at once.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the form the program creates, its default instance, which Figure.vb also reads. Each
''' test gets that instance anew and shown, as the program's start does.
''' </summary>
Public Class FormTests
    ReadOnly form As Segment_20.Form1

    Public Sub New()
        Segment_20.My.MyProject.Forms.Form1 = Nothing
        form = Segment_20.My.MyProject.Forms.Form1
        form.Show()
    End Sub

    <Fact>
    Public Sub StartChecksFirstPairAndOpensItsFields()
        Assert.True(form.rb0.Checked)
        Assert.False(form.tbDiameter.ReadOnly)
        Assert.False(form.tbArc.ReadOnly)
        Assert.True(form.tbChord.ReadOnly And form.tbAngle.ReadOnly And form.tbHeight.ReadOnly)
    End Sub

    <Fact>
    Public Sub CalculateFillsFieldsAndDrawsCircle()
        form.tbDiameter.Text = "2"
        form.tbArc.Text = "1,5708"
        form.btnCalculate.PerformClick()
        Assert.Equal({"1,414", "90,000", "0,293", "0,285", "0,785"},
                     {form.tbChord.Text, form.tbAngle.Text, form.tbHeight.Text, form.tbSegmentArea.Text, form.tbSectorArea.Text})
        ' The circle's left edge, on the canvas's middle row, is drawn in white.
        Assert.Equal(Color.White.ToArgb(), CType(form.PictBox.Image, Bitmap).GetPixel(20, 140).ToArgb())
    End Sub
End Class
