''' <summary>
''' Drives Form1 as a running game with xUnit facts, without a message loop: start clicks, timer
''' ticks and mouse-downs on the target are raised directly. xUnit builds a new instance per fact,
''' so each fact gets a fresh, shown form. Raise, Tick and Hit feed events in, and the assertions
''' read back labels, visibility, locations and the title.
''' </summary>
Public Class Form1Tests
    Private ReadOnly Game As New Form1

    Public Sub New()
        ' The invariant culture makes the countdown label format as "29.99" with a dot, which the
        ' assertions compare against.
        Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.InvariantCulture
        ' PerformClick only fires when the button can be selected, which needs a visible form.
        Game.Show()
    End Sub

    ' Raises a control's event through its protected On... method, so that Form1's Handles clause runs.
    Private Shared Sub Raise(target As Object, name As String, e As EventArgs, Optional times As Integer = 1)
        Dim method = target.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic)
        For i = 1 To times
            method.Invoke(target, {e})
        Next
    End Sub

    Private Sub Tick(timer As Windows.Forms.Timer, Optional times As Integer = 1)
        Raise(timer, "OnTick", EventArgs.Empty, times)
    End Sub

    Private Sub Hit()
        Raise(Game.PictureBox1, "OnMouseDown", New Windows.Forms.MouseEventArgs(Windows.Forms.MouseButtons.Left, 1, 5, 5, 0))
    End Sub

    <Fact> Public Sub StartResetsTheRound()
        Game.Button1.PerformClick()
        Tick(Game.Timer1, 5)
        Hit()
        ' Forcing the button and target back to mid-round states means the second click must reset
        ' them itself.
        Game.Button1.Enabled = True
        Game.PictureBox1.Visible = True
        Game.Button1.PerformClick()
        Assert.True(Game.Timer1.Enabled And Game.Timer2.Enabled)
        Assert.False(Game.Button1.Enabled)
        Assert.Equal("", Game.Label3.Text)
        Assert.False(Game.PictureBox1.Visible)
        Tick(Game.Timer1)
        ' With the 10 ms interval, one tick takes 0.01 off 30 seconds.
        Assert.Equal("29.99", Game.Label1.Text)
        Hit()
        Assert.Equal("1", Game.Label3.Text)
    End Sub

    <Fact> Public Sub CountdownEndsTheRoundOnTheLastTick()
        Assert.Equal(10, Game.Timer1.Interval)
        Game.Button1.PerformClick()
        Tick(Game.Timer1)
        Assert.Equal("29.99", Game.Label1.Text)
        ' After 2999 ticks, 0.01 remains, so the round is still running.
        Tick(Game.Timer1, 2998)
        Assert.True(Game.Timer1.Enabled)
        ' Moving the target off its spot proves that ending the round puts it back at (210, 120).
        Game.PictureBox1.Location = New Point(0, 0)
        Tick(Game.Timer1)
        Assert.False(Game.Timer1.Enabled Or Game.Timer2.Enabled)
        Assert.True(Game.Button1.Enabled)
        Assert.Equal("00.00", Game.Label1.Text)
        Assert.True(Game.PictureBox1.Visible)
        Assert.Equal(New Point(210, 120), Game.PictureBox1.Location)
    End Sub

    <Fact> Public Sub TargetTogglesAndJumpsWithinThePlayArea()
        Assert.Equal(1000, Game.Timer2.Interval)
        Game.Button1.PerformClick()
        Hit()
        For i = 1 To 200
            Tick(Game.Timer2)
            ' The hit hid the target, so odd ticks show it and even ticks hide it.
            Assert.Equal(i Mod 2 = 1, Game.PictureBox1.Visible)
            Assert.InRange(Game.PictureBox1.Left, 10, 509)
            Assert.InRange(Game.PictureBox1.Top, 5, 304)
            Assert.Equal(Game.PictureBox1.Left & ":" & Game.PictureBox1.Top, Game.Text)
            Assert.False(Game.PictureBox2.Visible)
        Next
    End Sub

    <Fact> Public Sub HitsCountOnlyWhileTheRoundRuns()
        Game.Button1.PerformClick()
        Tick(Game.Timer2)
        Dim spot = Game.PictureBox1.Location
        Hit()
        Assert.Equal("1", Game.Label3.Text)
        Assert.Equal(spot, Game.PictureBox2.Location)
        Assert.True(Game.PictureBox2.Visible)
        Assert.False(Game.PictureBox1.Visible)
        ' This hit is raised on the hidden target and still counts, bringing the score to 2.
        Hit()
        Tick(Game.Timer1, 3000)
        ' The 3000 ticks ended the round, so this hit leaves the score at 2.
        Hit()
        Assert.Equal("2", Game.Label3.Text)
    End Sub
End Class
