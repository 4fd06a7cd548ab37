''' <summary>
''' Drives Form1 through its buttons while fingers are put on and taken off the reader, and checks
''' the message boxes, status text, images and enabled buttons after each click. Each test gets its
''' own form and its own finger file, because the base class builds both in its constructor. The
''' enabled checks show the order the form needs: capture before Verify and Carregar, and loading
''' before Procurar. A finger's template is a digest of its image, so the fingers used here each
''' match only themselves.
''' </summary>
Public Class Form1Testes
    Inherits Bancada

    <Fact>
    Public Sub CaptureLeODedoOuFalhaSemEle()
        ' With no finger file, CaptureNet reports nothing captured, so the form shows the failure
        ' and leaves Verify and Carregar disabled.
        Assert.Equal("Falha na verificação:", Mensagem(Tela.btnCapture))
        Assert.False(Tela.btnVerify.Enabled)
        Assert.False(Tela.btnCarregar.Enabled)

        Capturar(1)
        Assert.True(Tela.btnVerify.Enabled)
        Assert.True(Tela.btnCarregar.Enabled)
        Assert.NotNull(Tela.ImgDigital1.Image)
    End Sub

    <Fact>
    Public Sub CaptureContinuousEsperaODedo()
        Assert.Equal("Falha na verificação:", Mensagem(Tela.btnCaptureCont))
        Assert.False(Tela.btnVerify.Enabled)

        ' The finger arrives after 500 ms. That is inside the 3000 ms that CaptureContinuousNet
        ' polls every 100 ms, so this second click still finds it.
        Dim dedo As New Threading.Thread(Sub()
                                             Threading.Thread.Sleep(500)
                                             PorDedo(1)
                                         End Sub)
        dedo.Start()
        Assert.Equal("Captura Ok:", Mensagem(Tela.btnCaptureCont))
        Assert.True(Tela.btnVerify.Enabled)
        Assert.True(Tela.btnCarregar.Enabled)
    End Sub

    <Fact>
    Public Sub VerifyComparaODedoComACaptura()
        Capturar(1)
        Tela.btnVerify.PerformClick()
        Assert.Equal("Verificação OK", Tela.StatusLabel.Text)
        Assert.NotNull(Tela.ImgDigital2.Image)

        ' Finger 2's image gives a different digest from the captured finger 1, so Verify no
        ' longer matches.
        PorDedo(2)
        Tela.btnVerify.PerformClick()
        Assert.Equal("Digital não confere", Tela.StatusLabel.Text)
    End Sub

    <Fact>
    Public Sub DefaultMostraBrilhoESensibilidadeDoLeitor()
        ' Brightness and Sensitivity read these variables, so frmAjuste should show 200 and 6
        ' instead of the defaults 128 and 4.
        Environment.SetEnvironmentVariable("HAMSTER_BRILHO", "200")
        Environment.SetEnvironmentVariable("HAMSTER_SENSIBILIDADE", "6")

        Dim ajuste As frmAjuste = Clicar(Tela.btnDefault).Single()
        Assert.Equal(200, ajuste.tbarBrilho.Value)
        Assert.Equal(6, ajuste.tbarSensibilidade.Value)
    End Sub

    <Fact>
    Public Sub CarregarPedeAMatriculaECarregaATemplate()
        Capturar(1)
        Assert.Equal("O campo matrícula está em branco, você deve preecher!", Mensagem(Tela.btnCarregar))
        Assert.True(Tela.btnCarregar.Enabled)
        Assert.False(Tela.btnProcurar.Enabled)

        Tela.eMatricula.Text = "123"
        Assert.Equal("Template carregada!", Mensagem(Tela.btnCarregar))
        Assert.True(Tela.btnProcurar.Enabled)
        Assert.False(Tela.btnVerify.Enabled)
        Assert.True(Tela.btnCarregar.Enabled)
    End Sub

    <Fact>
    Public Sub CarregarRecusaMatriculaNovaAlemDaCapacidade()
        ' Loads 100 distinct matrículas, which fills the kernel, so the next new one fails with
        ' error 601.
        For i = 1 To Kernel7x.AlternativoClass.CapacidadeTemplates
            Assert.Equal("Template carregada!", Carregar(i, CStr(i)))
        Next
        Assert.Equal("Limite de carga atingido", Carregar(0, "novo"))
        ' A matrícula already there is replaced, not refused.
        Assert.Equal("Template carregada!", Carregar(0, "1"))
    End Sub

    <Fact>
    Public Sub ProcurarAchaAMatriculaDoDedo()
        Carregar(1, "123")
        Carregar(2, "456")

        PorDedo(1)
        ' A match writes the found matrícula into eMatricula and opens no message box, so Mensagem
        ' returns an empty string.
        Assert.Equal("", Mensagem(Tela.btnProcurar))
        Assert.Equal("123", Tela.eMatricula.Text)
        PorDedo(2)
        Assert.Equal("", Mensagem(Tela.btnProcurar))
        Assert.Equal("456", Tela.eMatricula.Text)

        PorDedo(3)
        Assert.Equal("Digital não encontrada!", Mensagem(Tela.btnProcurar))
        Assert.Equal("", Tela.eMatricula.Text)
    End Sub
End Class
