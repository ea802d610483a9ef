' Draws animated demonstration figures (line fans, circles, rectangles, arcs and growing text)
' plus static filled and gradient rectangles onto Panel3. Every drawing handler disposes the
' Graphics held in the shared field, creates a fresh one from Panel3 and calls Panel3.Refresh to
' clear the panel before drawing. Animated handlers pause between steps with Thread.Sleep, the
' kernel32 Sleep, counting loops or EsperaUmPouco, and some call Application.DoEvents so the form
' keeps repainting. The toolstrip handlers also clear the panel, close the form and open the
' FrmAbout and ProgressBars dialogs.
Imports System.Drawing.Drawing2D

Public Class FrmMain

    ''' <summary>
    ''' Shared by every drawing handler, each of which disposes the previous instance before
    ''' assigning a new one from Panel3.CreateGraphics.
    ''' </summary>
    Private GraphicsObj As System.Drawing.Graphics

    ''' <summary>
    ''' Win32 Sleep blocks the UI thread for the given milliseconds; only the arcs handler uses it.
    ''' </summary>
    Private Declare Sub Sleep Lib "kernel32" Alias "Sleep" (ByVal dwMilliseconds As Integer)

#Region "Código do Formulário"

    Private Sub BtnLinhas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLinhas.Click

        Dim x1, y1 As Integer


        GraphicsObj?.Dispose()
        GraphicsObj = Panel3.CreateGraphics() 'Cria o objeto Graphics
        Panel3.Refresh() 'Limpa o painel

        y1 = 5
        x1 = 5


        ' The four lines are drawn with the values before they are incremented, so the 106 passes
        ' use offsets 5, 10, … 530. Each pass joins points on two adjacent edges of a 525-pixel
        ' square, giving a fan in every corner.
        For X = 1 To 106

            GraphicsObj.DrawLine(Pens.Blue, x1, 0, 525, y1)
            GraphicsObj.DrawLine(Pens.Blue, 0, y1, x1, 525)
            GraphicsObj.DrawLine(Pens.Blue, 0, 525 - y1, x1, 0)
            GraphicsObj.DrawLine(Pens.Blue, 525, y1, 525 - x1, 525)

            y1 = y1 + 5
            x1 = x1 + 5

            ' Without DoEvents the 200 ms sleeps would block painting, and the fan would only
            ' appear once the loop ends.
            System.Threading.Thread.Sleep(200)

            Application.DoEvents()

        Next

    End Sub


    Private Sub BtnCirculos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCirculos.Click

        GraphicsObj?.Dispose()
        GraphicsObj = Panel3.CreateGraphics()
        Panel3.Refresh() 'Limpa o painel

        Dim w1 As Integer

        w1 = 10

        For Y = 1 To 100

            ' Top-left is 520-w1 and size is w1, so the bottom-right corner stays at (520,520)
            ' while w1 grows from 10 to 505. The fixed 50×50 circle drifts diagonally up-left by 5
            ' pixels per pass.
            GraphicsObj.DrawEllipse(Pens.Blue, 520 - w1, 520 - w1, w1, w1)
            GraphicsObj.DrawEllipse(Pens.Blue, 450 - w1, 450 - w1, 50, 50)
            w1 = w1 + 5

            ' An empty counting loop used as a delay; no DoEvents runs here, so the panel may not
            ' update until the loop finishes.
            For X = 1 To (3000000)
            Next

        Next


    End Sub

    Private Sub BtnRetangulos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRetangulos.Click

        Dim rectHeight, halfWidth, rectWidth As Integer

        GraphicsObj?.Dispose()
        GraphicsObj = Panel3.CreateGraphics() 'Cria o objeto Graphics
        Panel3.Refresh() 'Limpa o painel

        rectWidth = 12
        rectHeight = 6
        ' halfWidth and halfHeight are always half of rectWidth and rectHeight, keeping every
        ' rectangle centred on (265,265). On the 40th pass the rectangle is 480×240, spanning x 25
        ' to 505.
        halfWidth = 6
        Dim halfHeight = 3

        For Y = 1 To 40
            GraphicsObj.DrawRectangle(Pens.Blue, 265 - halfWidth, 265 - halfHeight, rectWidth, rectHeight)
            halfWidth = halfWidth + 6
            halfHeight = halfHeight + 3
            rectWidth = rectWidth + 12
            rectHeight = rectHeight + 6
            For X = 1 To (3000000)
            Next
        Next

    End Sub
    Private Sub BtnArcos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnArcos.Click

        Dim Y1, X1, X2, Y2 As Integer
        X1 = 0
        Y1 = 215
        X2 = 200
        Y2 = 100

        GraphicsObj?.Dispose()
        GraphicsObj = Panel3.CreateGraphics()
        Panel3.Refresh() 'Limpa o painel

        For Y = 1 To 15

            ' Start angle 270 with a 180° sweep draws the right half of the bounding ellipse. X1
            ' and X2 both grow by 10, so the right edge moves 20 pixels per pass, while Y1 falls
            ' by 5 and Y2 rises by 5.
            GraphicsObj.DrawArc(Pens.Blue, X1, Y1, X2, Y2, 270, 180)
            X1 = X1 + 10
            Y1 = Y1 - 5
            X2 = X2 + 10
            Y2 = Y2 + 5

            Sleep(300)

            Application.DoEvents()

        Next
    End Sub
    Private Sub BtnDrawString_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDrawString.Click

        Dim X, Y, NSize As Integer
        Dim F As Font

        NSize = 10
        F = New Font("Verdana", NSize)

        X = 20
        Y = 20

        Panel3.Refresh()

        ' Font sizes run 10, 15, … 50. Y grows by Count*10, giving 20, 30, 50, 80, …, so the gaps
        ' widen as the text grows.
        For Count = 1 To 9
            ' The font created before the loop lets this Dispose always have an instance to
            ' release before the resized font replaces it.
            F.Dispose()
            F = New Font("Verdana", NSize)
            GraphicsObj?.Dispose()
            GraphicsObj = Panel3.CreateGraphics()
            GraphicsObj.DrawString("Lanvevio", F, Brushes.Blue, X, Y)
            X = X + 10
            Y = Y + (Count * 10)
            NSize = NSize + 5

            EsperaUmPouco(2)

            Application.DoEvents()

        Next
        F.Dispose()

    End Sub
#End Region


#Region "Código do ToolStrip"


    Private Sub BtnPreencher_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreencher.Click
        Dim SolidBrushObj As New SolidBrush(Color.Blue)
        Dim RectangleObj As New Rectangle(100, 200, 300, 100)
        Dim Fnt As New Font("Verdana", 15)

        Panel3.Refresh()

        GraphicsObj?.Dispose()
        GraphicsObj = Panel3.CreateGraphics()
        GraphicsObj.FillRectangle(SolidBrushObj, RectangleObj)
        GraphicsObj.DrawString("Um retângulo preenchido com uma cor azul.", Fnt, Brushes.Blue, 20, 400) 'Desenha a Tring
        SolidBrushObj.Dispose()
        Fnt.Dispose()
    End Sub

    Private Sub BtnGradiente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGradiente.Click

        Dim RectangleObj As New Rectangle(10, 10, 150, 100)
        ' All four brushes define their gradient over the same 150×100 area at (10,10) and repeat
        ' it outside that area. The lower fills therefore show the pattern shifted by their
        ' vertical offset.
        Dim LinearGradientBrush1 As New LinearGradientBrush(RectangleObj, Color.Blue, Color.Yellow, LinearGradientMode.BackwardDiagonal)
        Dim LinearGradientBrush2 As New LinearGradientBrush(RectangleObj, Color.Yellow, Color.Blue, LinearGradientMode.ForwardDiagonal)
        Dim LinearGradientBrush3 As New LinearGradientBrush(RectangleObj, Color.Blue, Color.Yellow, LinearGradientMode.Horizontal)
        Dim LinearGradientBrush4 As New LinearGradientBrush(RectangleObj, Color.Blue, Color.Yellow, LinearGradientMode.Vertical)
        Dim Fnt As New Font("Verdana", 10)

        Panel3.Refresh()

        GraphicsObj?.Dispose()
        GraphicsObj = Panel3.CreateGraphics()
        GraphicsObj.FillRectangle(LinearGradientBrush1, 10, 10, 150, 100)

        GraphicsObj?.Dispose()
        GraphicsObj = Panel3.CreateGraphics()
        GraphicsObj.FillRectangle(LinearGradientBrush2, 10, 130, 150, 100)

        GraphicsObj?.Dispose()
        GraphicsObj = Panel3.CreateGraphics()
        GraphicsObj.FillRectangle(LinearGradientBrush3, 10, 260, 150, 100)

        GraphicsObj?.Dispose()
        GraphicsObj = Panel3.CreateGraphics()
        GraphicsObj.FillRectangle(LinearGradientBrush4, 10, 390, 150, 100)

        ' The labels are white and are placed to the right of the fills, where the panel
        ' background shows through.
        GraphicsObj.DrawString("Gradiente Linear Diagonal traseira.", Fnt, Brushes.White, 200, 70) 'Desenha a Tring
        GraphicsObj.DrawString("Gradiente Linear Diagonal frontal.", Fnt, Brushes.White, 200, 200) 'Desenha a Tring
        GraphicsObj.DrawString("Gradiente Linear Horizontal.", Fnt, Brushes.White, 200, 330) 'Desenha a Tring
        GraphicsObj.DrawString("Gradiente Linear Vertical.", Fnt, Brushes.White, 200, 460) 'Desenha a Tring
        LinearGradientBrush1.Dispose()
        LinearGradientBrush2.Dispose()
        LinearGradientBrush3.Dispose()
        LinearGradientBrush4.Dispose()
        Fnt.Dispose()

    End Sub
    Private Sub TlStrClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TlStrClear.Click
        Panel3.Refresh() 'Limpa o painel
    End Sub

    Private Sub TlstrpExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TlstrpExit.Click
        Me.Close() 'Fecha o formulário
    End Sub

    Private Sub TlStrAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TlStrAbout.Click
        FrmAbout.ShowDialog()
    End Sub
#End Region

    Private Sub TlStrBarraProgresso_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TlStrBarraProgresso.Click
        ProgressBars.ShowDialog()
    End Sub
End Class
