' Swings an index back and forth over a fixed series of numbers and, on each timer tick, hands the
' current number to PANDA2 for the picture box's image. Arrow keys move the window 10 pixels and
' Escape ends the program. Load runs one tick directly so an image shows before the timer fires.
Partial Public Class panda
    Inherits System.Windows.Forms.Form

#Region " Code Créé par le concepteur Windows Form "

    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
#End Region

    Private Sub Form1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then End
        If e.KeyCode = Keys.Left Then Me.Left = Me.Left - 10
        If e.KeyCode = Keys.Right Then Me.Left = Me.Left + 10
        If e.KeyCode = Keys.Up Then Me.Top = Me.Top - 10
        If e.KeyCode = Keys.Down Then Me.Top = Me.Top + 10
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1_Tick(sender, EventArgs.Empty)
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim x As New Collection
        ' Statics keep their values between ticks: ufo is the 1-based index into x, and panda is
        ' its step of +1 or -1.
        Static panda As Object = 1
        Static ufo As Object = 1
        Dim y As Integer
        ' Builds 27 values: -40, -37, and so on up to 38.
        For y = -40 To 40 Step 3
            x.Add(y)
        Next
        ' PANDA2 gives a new bitmap every tick: the frame it replaces is released here.
        Dim eski As Image = PictureBox1.Image
        PictureBox1.Image = PANDA2(0.9, 0.9, x(ufo))
        If eski IsNot Nothing Then eski.Dispose()
        ufo = ufo + panda
        ' The step turns to -1 at index 27 and back to +1 at index 1, so ufo sweeps 1 to 27 and
        ' back and stays inside x.
        If x.Count = ufo Then panda = -1
        If ufo = 1 Then panda = 1
    End Sub
End Class
