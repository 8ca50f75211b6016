''' <summary>
''' A 30-second target-clicking game. Button1 resets the shared TimeCount and HitCount and starts
''' both timers. Timer1 counts down into Label1 and, once time runs out, stops both timers,
''' re-enables the button and shows PictureBox1 at a fixed spot. Timer2 flips PictureBox1's
''' visibility, moves it to a random spot and hides PictureBox2. Clicking PictureBox1 while Timer2
''' runs adds a hit and puts PictureBox2 in its place.
''' </summary>
Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        'Fügen Sie jeglichen Initialisierungscode nach dem InitializeComponent()-Aufruf ein

    End Sub

#End Region
    Dim TimeCount As Single
    Dim HitCount As Int16
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        TimeCount = 0
        HitCount = 0
        Timer1.Enabled = True
        Timer2.Enabled = True
        ' Keeps a round from being restarted mid-game; Timer1 enables it again when time runs out.
        Button1.Enabled = False
        Label3.Text = ""
        PictureBox1.Visible = False
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim TimeLeft As Single
        ' The countdown drops by 0.01 per tick, so 30 seconds takes 3000 ticks; the game ends once
        ' TimeLeft goes below zero.
        TimeCount = TimeCount + 0.01
        TimeLeft = 30 - TimeCount
        Label1.Text = Format(TimeLeft, "00.00")
        If TimeLeft < 0 Then
            Timer1.Enabled = False
            Button1.Enabled = True
            Timer2.Enabled = False
            ' TimeLeft is negative here, and formatting it would show a minus sign such as
            ' "-00.01".
            Label1.Text = "00.00"
            With PictureBox1
                .Location = New Point(210, 120)
                .Visible = True
            End With
        End If
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Dim X As Single
        Dim Y As Single
        With PictureBox1
            ' The target is visible only on every other tick, each time at a fresh random spot.
            If .Visible = True Then
                .Visible = False
            Else
                .Visible = True
            End If
        End With
        ' Rnd is below 1, so X lies between 10 and 509 and Y between 5 and 304.
        X = Int(500 * Rnd() + 10)
        Y = Int(300 * Rnd() + 5)
        PictureBox1.Left = X
        PictureBox1.Top = Y
        Me.Text = X & ":" & Y

        With PictureBox2
            If .Visible = True Then
                .Visible = False
            End If
        End With
    End Sub

    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        ' After the round ends Timer2 is off, so clicking the parked target scores nothing.
        If Timer2.Enabled = True Then
            HitCount = HitCount + 1
            Label3.Text = HitCount
            With PictureBox2
                ' PictureBox2 marks the hit at the same spot until Timer2's next tick hides it.
                .Location = PictureBox1.Location
                PictureBox1.Visible = False
                .Visible = True
            End With
        End If
    End Sub
End Class
