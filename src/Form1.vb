' Drives a fingerprint form in which a capture fills the shared _utemplate through the Hamster
' object, which enables verifying against it and loading it into the Alternativo kernel under the
' typed matrícula. A successful load enables the search, which captures a fresh template and asks
' the kernel for the matching ID. Both objects are created in the Load handler, so every button
' handler depends on the form having loaded first.
Imports Kernel7x


Public Class Form1
    Inherits System.Windows.Forms.Form

    Dim _gHamster As Hamster
    Private WithEvents _gKernel As Alternativo
    ''' <summary>
    ''' Left untyped, so it holds whatever CaptureNet, CaptureContinuousNet or SetUser returns;
    ''' capture, verify and load all share it.
    ''' </summary>
    Dim _utemplate

    <STAThread()> _
    Public Shared Sub Main()
        Application.Run(My.Forms.Form1)
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub btnCapture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCapture.Click
        Dim bCap As Boolean

        With ImgDigital1
            ' The image control's handle and bounds are passed before capturing; verification
            ' passes ImgDigital2 instead.
            _gHamster.SetImagem(.Handle.ToInt32, .Top, .Left, .Height, .Width)

            ' bCap reports success and alone decides whether verify and load become available.
            _gHamster.CaptureNet(_utemplate, bCap)

            If bCap Then
                MsgBox("Captura Ok:")
                btnVerify.Enabled = True
                btnCarregar.Enabled = True
            Else
                MsgBox("Falha na verificação:")
            End If
        End With

    End Sub

    Private Sub btnVerify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerify.Click

        ' Atualiza a imagem
        With ImgDigital2
            _gHamster.SetImagem(.Handle.ToInt32, .Top, .Left, .Height, .Width)
        End With

        If _gHamster.Verify(_utemplate) Then

            StatusLabel.Text = "Verificação OK"

        Else

            StatusLabel.Text = "Digital não confere"

        End If

    End Sub

    Private Sub btnCaptureCont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCaptureCont.Click
        Dim bCap As Boolean

        With ImgDigital1
            _gHamster.SetImagem(.Handle.ToInt32, .Top, .Left, .Height, .Width)

            _gHamster.CaptureContinuousNet(_utemplate, bCap)

            If bCap Then
                MsgBox("Captura Ok:")
                btnVerify.Enabled = True
                btnCarregar.Enabled = True
            Else
                MsgBox("Falha na verificação:")
            End If
        End With

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        _gKernel = New AlternativoClass
        _gHamster = New HamsterClass
    End Sub

    Private Sub btnCarregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCarregar.Click

        btnCarregar.Enabled = False

        ' An empty matrícula returns before SetUser, re-enabling the button disabled just above.
        If eMatricula.Text.Equals("") Then

            Windows.Forms.MessageBox.Show("O campo matrícula está em branco, você deve preecher!")

            btnCarregar.Enabled = True
            Return

        End If

        ' Seta ID de usuário na imagem capturada, para salvar
        _utemplate = _gHamster.SetUser(_utemplate, eMatricula.Text, chkMaster.Checked)


        ' Carrega a template do bio tmp
        If _gKernel.Bio_CarregaTemplate(_utemplate) Then

            MsgBox("Template carregada!")

            btnProcurar.Enabled = True

        Else

            ' Kernel error 601 gets its own load-limit message; any other failure gets the generic
            ' one.
            If _gKernel.KernelLastError = 601 Then

                MsgBox("Limite de carga atingido")

            Else

                MsgBox("Falha ao carregar template")

            End If

        End If

        ' Verify is disabled after every load attempt, so a new capture is needed before verifying
        ' again.
        btnVerify.Enabled = False
        btnCarregar.Enabled = True

    End Sub

    Private Sub btnProcurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProcurar.Click
        Dim sID As String = ""
        Dim bCap As Boolean
        Dim template As String = ""

        ' Disabled for the whole capture and search, then re-enabled at the end.
        btnProcurar.Enabled = False

        ' Faz uma captura, com ID passado por padrão
        _gHamster.CaptureNet(template, bCap)

        ' Se conseguiu capturar
        If bCap Then

            ' Procura
            sID = _gKernel.Bio_ProcuraTemplate(sID, template)

        End If

        ' sID stays empty when capture fails, so a failed capture and an unmatched search both end
        ' in the not-found message.
        eMatricula.Text = sID

        If eMatricula.Text.Equals("") Then

            MessageBox.Show("Digital não encontrada!")

        End If

        btnProcurar.Enabled = True

    End Sub

    Private Sub btnDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDefault.Click
        frmAjuste.ShowDialog()
    End Sub

End Class
