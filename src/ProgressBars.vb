' Builds a form in code with a start button, a counter label and a 0–100 progress bar; each click
' runs a loop on the UI thread that advances the bar and label together.
Imports System.Threading
Partial Public Class ProgressBars
   Private pb As ProgressBar
   Private lbl As Label
   Public Sub New()
      MyBase.New()
      InitializeComponent()
      Me.Size = New Size(500, 300)

      Dim btn As Button = New Button
      btn.Parent = Me
      btn.Text = "&Iniciar"
      btn.Location = New Point(0, 0)
      AddHandler btn.Click, AddressOf btn_OnClick

      lbl = New Label
      lbl.Parent = Me
      lbl.Size = New Size(100, 30)
      lbl.Location = New Point(10, 25)
      lbl.BorderStyle = BorderStyle.FixedSingle
      lbl.TextAlign = ContentAlignment.MiddleCenter
      lbl.Text = ""

      pb = New ProgressBar
      pb.Parent = Me
      pb.Location = New Point(0, 70)
      pb.Size = New Size(500, 20)
      pb.Minimum = 0
      pb.Maximum = 100
   End Sub

   Private Sub btn_OnClick(ByVal sender As Object, ByVal e As EventArgs)
      Dim intQtd As Integer = 0
      pb.Value = 0
      pb.Step = 1
      For x As Integer = 0 To 10000
         intQtd = intQtd + 1
         ' x runs 0 to 10000, so intQtd hits 100, 200 … 10000: exactly 100 steps of 1, filling the
         ' bar from 0 to Maximum 100.
         If intQtd Mod 100 = 0 Then
            lbl.Text = intQtd.ToString()
            pb.PerformStep()
            ' Repaints the label and bar now, since the loop holds the UI thread.
            Application.DoEvents()
            Thread.Sleep(40)
         End If
      Next
   End Sub

   Public Shared Sub Main()
      Application.Run(New Basic_Drawing.ProgressBars())
   End Sub
End Class
