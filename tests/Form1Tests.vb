' The jobs of the main window, through Form1 shown and its buttons pressed.
' Printing needs the printer stand-in (stubs/printer.sh): each page lands as a PDF in $HOME/PDF.
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets its own shown Form1, which the
    ''' constructor, the tests and Dispose all share.
    ''' </summary>
    Private ReadOnly form As New Form1()
    ''' <summary>
    ''' Printed pages are detected by counting PDF files in this folder before and after a click.
    ''' </summary>
    Private ReadOnly pages As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")

    Public Sub New()
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Stops the timer before disposing so no later tick presses a button on a disposed form.
        form.Timer1.Enabled = False
        form.Dispose()
    End Sub

    Private Function PageCount() As Integer
        ' A missing folder counts as zero pages, so the first printed page still shows up as an
        ' increase.
        If Not Directory.Exists(pages) Then Return 0
        Return Directory.GetFiles(pages, "*.pdf").Length
    End Function

    ' Pumps messages until the condition holds or the seconds pass; returns the condition.
    Private Function WaitFor(condition As Func(Of Boolean), seconds As Double) As Boolean
        Dim until As Date = Date.Now.AddSeconds(seconds)
        Do Until condition() OrElse Date.Now > until
            ' DoEvents lets timer ticks and other queued messages run on this thread while the
            ' loop waits.
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        ' Checked once more after the deadline, so a condition that became true at the last moment
        ' still passes.
        Return condition()
    End Function

    Private Function HasStrokes() As Boolean
        Dim picture As Bitmap = form.PictureBox1.Image
        For x = 0 To picture.Width - 1
            For y = 0 To picture.Height - 1
                Dim c As Color = picture.GetPixel(x, y)
                ' Only strongly red pixels count as strokes: (150,30,30) matches, while gray
                ' (100,100,100) does not.
                If c.R >= 100 AndAlso c.G <= 60 AndAlso c.B <= 60 Then Return True
            Next
        Next
        Return False
    End Function

    <Fact>
    Public Sub StartFillsLabel2FromResources()
        Dim resources As New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Assert.Contains("THE BUTTON", form.Label2.Text)
        Assert.Equal(resources.GetString("Label2.Text"), form.Label2.Text)
    End Sub

    <Fact>
    Public Sub DayFrom22PrintsStrokesAndAdvances()
        Dim before As Integer = PageCount()
        form.Button1.Text = "22"
        form.Button1.PerformClick()
        Assert.Equal("23", form.Button1.Text)
        Assert.True(HasStrokes())
        Assert.True(WaitFor(Function() PageCount() > before, 30), "no page reached the printer")
    End Sub

    <Fact>
    Public Sub DayWhoseFirstVertexFallsNearMidPageStillDraws()
        ' With this seed the first stroke of day 26 skips every row above row 280.
        Rnd(-766)
        form.Button1.Text = "26"
        form.Button1.PerformClick()
        Assert.Equal("27", form.Button1.Text)
        Assert.True(HasStrokes())
    End Sub

    <Fact>
    Public Sub DayBefore22HasNoStrokes()
        form.Button1.Text = "21"
        form.Button1.PerformClick()
        Assert.Equal("22", form.Button1.Text)
        Assert.False(HasStrokes())
    End Sub

    <Fact>
    Public Sub CounterGoesBackTo1After28()
        form.Button1.Text = "28"
        form.Button1.PerformClick()
        Assert.Equal("1", form.Button1.Text)
    End Sub

    <Fact>
    Public Sub TheButtonPrintsOnTimerUntilStop()
        form.TextBox1.Text = "0.2"
        form.Button2.PerformClick()
        Assert.True(form.Timer1.Enabled)
        ' The seconds in TextBox1 become milliseconds: 0.2 gives 200.
        Assert.Equal(200, form.Timer1.Interval)
        Assert.True(WaitFor(Function() form.Button1.Text <> "1", 10), "the timer did not press the day button")

        form.Button3.PerformClick()
        Assert.False(form.Timer1.Enabled)
        Dim day As String = form.Button1.Text
        ' The condition never holds, so this simply pumps messages for one second, giving any
        ' stray tick time to change the day.
        WaitFor(Function() False, 1)
        Assert.Equal(day, form.Button1.Text)
    End Sub

    <Fact>
    Public Sub TheButtonRejectsTextThatIsNoNumber()
        form.TextBox1.Text = "thirty"
        ' Text that is not a number makes the click throw before the timer is enabled.
        Assert.Throws(Of InvalidCastException)(Sub() form.Button2.PerformClick())
        Assert.False(form.Timer1.Enabled)
    End Sub
End Class
