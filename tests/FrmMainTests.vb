' Every test shows FrmMain on the Xvfb display, clicks one of its buttons and reads what the
' screen shows. They share that display, so they sit in one class, which xunit runs one at a time.
Public Class FrmMainTests
    Implements IDisposable

    Private ReadOnly Main As New FrmMain()
    Private ReadOnly Panel3 As Control

    Public Sub New()
        Main.Show()
        Pump(500)
        Panel3 = Main.Controls.Find("Panel3", True)(0)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Main.Dispose()
    End Sub

    Private Shared Sub Pump(ByVal ms As Integer)
        Dim Fim As Date = Now.AddMilliseconds(ms)
        Do While Now < Fim
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    Private Sub Clicar(ByVal nome As String)
        Dim Found = Main.Controls.Find(nome, True)
        If Found.Length > 0 Then
            CType(Found(0), Button).PerformClick()
        Else
            CType(Main.Controls.Find("ToolStrip2", True)(0), ToolStrip).Items(nome).PerformClick()
        End If
    End Sub

    ' What Panel3's client area shows, in the coordinates that the code draws in.
    Private Function Tela() As Bitmap
        Pump(300)
        Dim Bmp As New Bitmap(Panel3.ClientSize.Width, Panel3.ClientSize.Height)
        Using G = Graphics.FromImage(Bmp)
            G.CopyFromScreen(Panel3.PointToScreen(Point.Empty), Point.Empty, Panel3.ClientSize)
        End Using
        Return Bmp
    End Function

    Private Shared Function Azul(ByVal c As Color) As Boolean
        Return c.B > c.R + 100 AndAlso c.B > c.G + 100
    End Function

    Private Shared Function Amarelo(ByVal c As Color) As Boolean
        Return c.R > c.B + 100 AndAlso c.G > c.B + 100
    End Function

    Private Shared Function Preto(ByVal c As Color) As Boolean
        Return c.R < 20 AndAlso c.G < 20 AndAlso c.B < 20
    End Function

    ' Whether some pixel in Area passes the test.
    Private Shared Function Algum(ByVal Bmp As Bitmap, ByVal Area As Rectangle, ByVal teste As Func(Of Color, Boolean)) As Boolean
        For x = Area.Left To Area.Right - 1
            For y = Area.Top To Area.Bottom - 1
                If teste(Bmp.GetPixel(x, y)) Then Return True
            Next
        Next
        Return False
    End Function

    ' Whether a pixel within two of (x,y) passes the test: one-pixel lines may fall half a pixel aside.
    Private Shared Function Perto(ByVal Bmp As Bitmap, ByVal x As Integer, ByVal y As Integer, ByVal teste As Func(Of Color, Boolean)) As Boolean
        Return Algum(Bmp, New Rectangle(x - 2, y - 2, 5, 5), teste)
    End Function

    ' Clicks tool-strip button nome, which opens a modal dialog of type T, and runs acao on it
    ' while it is open; the dialog must have closed when the click returns.
    Private Sub NoDialogo(Of T As Form)(ByVal nome As String, ByVal acao As Action(Of T))
        Dim Dialogo As T = Nothing
        Dim Erro As Exception = Nothing
        Dim Relogio As New Timer With {.Interval = 500}
        AddHandler Relogio.Tick,
            Sub()
                Dialogo = Application.OpenForms.OfType(Of T)().FirstOrDefault()
                If Dialogo Is Nothing Then Return
                Relogio.Stop()
                Try
                    Assert.True(Dialogo.Modal)
                    acao(Dialogo)
                Catch ex As Exception
                    Erro = ex
                    Dialogo.Close()
                End Try
            End Sub
        Relogio.Start()
        Clicar(nome)
        Relogio.Dispose()
        If Erro IsNot Nothing Then Throw Erro
        Assert.NotNull(Dialogo)
        Assert.False(Dialogo.Visible)
    End Sub

    <Fact>
    Public Sub DesenharLinhasChegaAosQuatroCantos()
        Assert.False(Perto(Tela(), 2, 2, AddressOf Azul))
        Clicar("BtnLinhas")
        Dim Bmp = Tela()
        For Each Canto In {New Point(0, 0), New Point(525, 0), New Point(0, 525), New Point(525, 525)}
            Assert.True(Perto(Bmp, Math.Max(Canto.X, 2), Math.Max(Canto.Y, 2), AddressOf Azul), Canto.ToString())
        Next
    End Sub

    <Fact>
    Public Sub DesenharCirculosChegaAoMaior()
        Clicar("BtnCirculos")
        Dim Bmp = Tela()
        ' The largest circle spans (15,15) to (520,520): its leftmost and topmost points.
        Assert.True(Perto(Bmp, 15, 267, AddressOf Azul))
        Assert.True(Perto(Bmp, 267, 15, AddressOf Azul))
        Assert.True(Preto(Bmp.GetPixel(8, 267)))
    End Sub

    <Fact>
    Public Sub DesenharRetangulosChegaAoUltimo()
        Clicar("BtnRetangulos")
        Dim Bmp = Tela()
        ' The last rectangle is 480x240 at (25,145).
        Assert.True(Perto(Bmp, 25, 265, AddressOf Azul))
        Assert.True(Perto(Bmp, 265, 145, AddressOf Azul))
        Assert.True(Perto(Bmp, 505, 385, AddressOf Azul))
        Assert.True(Preto(Bmp.GetPixel(265, 140)))
    End Sub

    <Fact>
    Public Sub DesenharArcosDesenhaOsQuinzeComPausas()
        Dim Tempo = Stopwatch.StartNew()
        Clicar("BtnArcos")
        Tempo.Stop()
        Dim Bmp = Tela()
        ' The rightmost points of the first and of the fifteenth arc.
        Assert.True(Perto(Bmp, 200, 265, AddressOf Azul))
        Assert.True(Perto(Bmp, 480, 230, AddressOf Azul))
        Assert.InRange(Tempo.ElapsedMilliseconds, 15 * 300 - 100, 15 * 300 + 3000)
    End Sub

    <Fact>
    Public Sub DesenharStringsEscreveDoPrimeiroAoUltimo()
        Clicar("BtnDrawString")
        Dim Bmp = Tela()
        ' The first string, 10 points at (20,20), and the ninth, 50 points at (100,380).
        Assert.True(Algum(Bmp, New Rectangle(20, 20, 70, 16), AddressOf Azul))
        Assert.True(Algum(Bmp, New Rectangle(100, 380, 300, 70), AddressOf Azul))
    End Sub

    <Fact>
    Public Sub PreencherSolidoPintaORetanguloDeAzul()
        Clicar("BtnPreencher")
        Dim Bmp = Tela()
        For Each P In {New Point(101, 201), New Point(250, 250), New Point(398, 298)}
            Assert.Equal(Color.Blue.ToArgb(), Bmp.GetPixel(P.X, P.Y).ToArgb())
        Next
        For Each P In {New Point(97, 250), New Point(250, 197), New Point(403, 250), New Point(250, 303)}
            Assert.True(Preto(Bmp.GetPixel(P.X, P.Y)), P.ToString())
        Next
    End Sub

    <Fact>
    Public Sub PreencherGradienteMisturaAzulEAmareloNasQuatroDirecoes()
        Clicar("BtnGradiente")
        Dim Bmp = Tela()
        ' All four brushes are anchored to (10,10,150,100) and repeat below it.
        ' Backward diagonal: blue at the top right, yellow at the bottom left.
        Assert.True(Azul(Bmp.GetPixel(155, 15)))
        Assert.True(Amarelo(Bmp.GetPixel(15, 105)))
        ' Forward diagonal, yellow to blue: across the repeat's seam at x=85, y=160.
        Assert.True(Azul(Bmp.GetPixel(85, 150)))
        Assert.True(Amarelo(Bmp.GetPixel(85, 170)))
        ' Horizontal: blue on the left, yellow on the right.
        Assert.True(Azul(Bmp.GetPixel(13, 310)))
        Assert.True(Amarelo(Bmp.GetPixel(157, 310)))
        ' Vertical: the fill at y=390 starts 80 of 100 pixels in, so yellow, then blue from y=410.
        Assert.True(Amarelo(Bmp.GetPixel(85, 402)))
        Assert.True(Azul(Bmp.GetPixel(85, 418)))
        ' The white captions beside the fills.
        For Each Y In {70, 200, 330, 460}
            Assert.True(Algum(Bmp, New Rectangle(200, Y, 100, 16), Function(c) c.R > 200 AndAlso c.G > 200 AndAlso c.B > 200), Y.ToString())
        Next
    End Sub

    <Fact>
    Public Sub LimparDeixaOPainelPreto()
        Clicar("BtnPreencher")
        Assert.True(Azul(Tela().GetPixel(250, 250)))
        Clicar("TlStrClear")
        Assert.True(Preto(Tela().GetPixel(250, 250)))
    End Sub

    <Fact>
    Public Sub SairFechaAJanela()
        Clicar("TlstrpExit")
        Pump(200)
        Assert.True(Main.IsDisposed)
    End Sub

    <Fact>
    Public Sub SobreMostraAVersaoEOkFecha()
        Dim Textos = ""
        NoDialogo(Of FrmAbout)("TlStrAbout",
            Sub(Sobre)
                Textos = String.Join("|", Sobre.Controls.Cast(Of Control)().Select(Function(c) c.Text))
                CType(Sobre.Controls.Find("BtnOK", True)(0), Button).PerformClick()
            End Sub)
        Assert.Contains(GetType(FrmMain).Assembly.GetName().Version.ToString(), Textos)
        Assert.True(Main.Enabled)
        Clicar("BtnPreencher")
        Assert.True(Azul(Tela().GetPixel(250, 250)))
    End Sub

    <Fact>
    Public Sub BarraDeProgressoEnche()
        Dim Barra As ProgressBar = Nothing, Rotulo As Label = Nothing, Centro As Point
        NoDialogo(Of ProgressBars)("TlStrBarraProgresso",
            Sub(Dialogo)
                Centro = Dialogo.Location + New Size(Dialogo.Width \ 2, Dialogo.Height \ 2)
                Barra = Dialogo.Controls.OfType(Of ProgressBar)().Single()
                Rotulo = Dialogo.Controls.OfType(Of Label)().Single()
                Dialogo.Controls.OfType(Of Button)().Single().PerformClick()
                Dialogo.Close()
            End Sub)
        Assert.Equal(100, Barra.Value)
        Assert.Equal("10000", Rotulo.Text)
        ' The designer's CenterScreen places the dialog in the middle of the screen.
        Dim Meio = Screen.PrimaryScreen.WorkingArea
        Assert.InRange(Centro.X, Meio.Width \ 2 - 30, Meio.Width \ 2 + 30)
        Assert.InRange(Centro.Y, Meio.Height \ 2 - 30, Meio.Height \ 2 + 30)
    End Sub

End Class
