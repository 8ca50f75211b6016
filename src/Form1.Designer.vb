<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Die Form überschreibt den Löschvorgang der Basisklasse, um Komponenten zu bereinigen.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Button1 As System.Windows.Forms.Button

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Timer1.Interval = 10
        Me.Timer2.Interval = 1000
        Me.PictureBox1.BackColor = System.Drawing.Color.Red
        Me.PictureBox1.Location = New System.Drawing.Point(210, 120)
        Me.PictureBox1.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox2.BackColor = System.Drawing.Color.Gold
        Me.PictureBox2.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox2.Visible = False
        Me.Label1.Location = New System.Drawing.Point(10, 10)
        Me.Label1.Text = "30.00"
        Me.Label2.Location = New System.Drawing.Point(150, 10)
        Me.Label2.Text = "Treffer:"
        Me.Label3.Location = New System.Drawing.Point(260, 10)
        Me.Button1.Location = New System.Drawing.Point(460, 5)
        Me.Button1.Text = "Start"
        Me.Panel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.Label2, Me.Label3, Me.Button1})
        Me.Panel1.Location = New System.Drawing.Point(0, 360)
        Me.Panel1.Size = New System.Drawing.Size(570, 40)
        Me.ClientSize = New System.Drawing.Size(570, 400)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.PictureBox1, Me.PictureBox2, Me.Panel1})
        Me.Text = "chuchu"
    End Sub
End Class
