' Shows Form1 as the program does, puts fingers on the reader's stand-in and clicks; every window
' that a click opens is closed, so that no modal one hangs a run.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public MustInherit Class Bancada
    Implements IDisposable

    Protected ReadOnly Tela As New WindowsApplication1.Form1
    ReadOnly _dedo As String = Path.Combine(Path.GetTempPath(), "hamster-teste-" & Guid.NewGuid().ToString("N") & ".png")

    Protected Sub New()
        Environment.SetEnvironmentVariable("HAMSTER_DEDO", _dedo)
        Tela.Show()
    End Sub

    ' Puts finger n on the reader: an image of its own, moved in whole in place of the one there.
    Protected Sub PorDedo(ByVal n As Integer)
        Using imagem As New Bitmap(8, 8)
            imagem.SetPixel(n Mod 8, n \ 8 Mod 8, Color.FromArgb(255, n Mod 256, 0, 0))
            imagem.Save(_dedo & ".novo", Imaging.ImageFormat.Png)
        End Using
        TirarDedo()
        File.Move(_dedo & ".novo", _dedo)
    End Sub

    Protected Sub TirarDedo()
        File.Delete(_dedo)
    End Sub

    ' Clicks the button and returns the windows that the click opened, each closed again.
    Protected Function Clicar(ByVal botao As Button) As List(Of Form)
        Dim abertas As New List(Of Form)
        Using relogio As New Timer With {.Interval = 20}
            AddHandler relogio.Tick,
                Sub()
                    For Each janela As Form In Application.OpenForms.Cast(Of Form).ToList()
                        If janela IsNot Tela AndAlso janela.Visible AndAlso Not abertas.Contains(janela) Then
                            abertas.Add(janela)
                            janela.Close()
                        End If
                    Next
                End Sub
            relogio.Start()
            botao.PerformClick()
        End Using
        Return abertas
    End Function

    ' What the message boxes that a click opened say, one after another.
    Protected Function Mensagem(ByVal botao As Button) As String
        Return String.Join("|", Clicar(botao).Select(
            Function(caixa) CStr(caixa.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(caixa))))
    End Function

    ' Captures finger n through btnCapture.
    Protected Sub Capturar(ByVal n As Integer)
        PorDedo(n)
        Assert.Equal("Captura Ok:", Mensagem(Tela.btnCapture))
    End Sub

    ' Captures finger n and loads it under the matrícula; returns what Carregar said.
    Protected Function Carregar(ByVal n As Integer, ByVal matricula As String) As String
        Capturar(n)
        Tela.eMatricula.Text = matricula
        Return Mensagem(Tela.btnCarregar)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Tela.Dispose()
        TirarDedo()
    End Sub
End Class
