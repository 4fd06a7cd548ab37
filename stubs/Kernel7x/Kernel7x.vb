' Stand-in for the fingerprint reader's vendor library Kernel7x, which cannot be had here: neither
' the library nor the reader. It holds only the members that the program calls.
' The finger on the reader is the image file that the environment variable HAMSTER_DEDO names; its
' template is a digest of the file's bytes, so one image always gives the same template and two
' different images give different ones.

Public Interface Hamster
    Sub SetImagem(ByVal hWnd As Integer, ByVal top As Integer, ByVal left As Integer, ByVal height As Integer, ByVal width As Integer)
    Sub CaptureNet(ByRef template As Object, ByRef captured As Boolean)
    Sub CaptureContinuousNet(ByRef template As Object, ByRef captured As Boolean)
    Function Verify(ByVal template As Object) As Boolean
    Function SetUser(ByVal template As Object, ByVal id As String, ByVal master As Boolean) As Object
    ReadOnly Property Brightness() As Integer
    ReadOnly Property Sensitivity() As Integer
End Interface

Public Class HamsterClass
    Implements Hamster

    ' How long CaptureContinuousNet waits for a finger.
    Const EsperaContinua As Integer = 3000

    Dim _imagem As Control

    ' The reader draws into the window whose handle it is given; the other values place the
    ' picture inside it, and the stand-in fills the whole control.
    Public Sub SetImagem(ByVal hWnd As Integer, ByVal top As Integer, ByVal left As Integer, ByVal height As Integer, ByVal width As Integer) Implements Hamster.SetImagem
        _imagem = Control.FromHandle(New IntPtr(hWnd))
    End Sub

    ' Reads the finger now: its template, or Nothing when no finger is on the reader.
    Private Function LeDedo() As String
        Dim arquivo As String = Environment.GetEnvironmentVariable("HAMSTER_DEDO")
        If String.IsNullOrEmpty(arquivo) OrElse Not File.Exists(arquivo) Then Return Nothing

        Dim bytes As Byte() = File.ReadAllBytes(arquivo)
        If TypeOf _imagem Is PictureBox Then
            CType(_imagem, PictureBox).Image = Image.FromStream(New MemoryStream(bytes))
        End If
        Using sha As New Security.Cryptography.SHA256Managed
            Return BitConverter.ToString(sha.ComputeHash(bytes)).Replace("-", "")
        End Using
    End Function

    Public Sub CaptureNet(ByRef template As Object, ByRef captured As Boolean) Implements Hamster.CaptureNet
        Dim dedo As String = LeDedo()
        captured = dedo IsNot Nothing
        If captured Then template = dedo
    End Sub

    Public Sub CaptureContinuousNet(ByRef template As Object, ByRef captured As Boolean) Implements Hamster.CaptureContinuousNet
        Dim limite As Date = Now.AddMilliseconds(EsperaContinua)
        Do
            CaptureNet(template, captured)
            If captured OrElse Now > limite Then Return
            Threading.Thread.Sleep(100)
        Loop
    End Sub

    Public Function Verify(ByVal template As Object) As Boolean Implements Hamster.Verify
        Dim dedo As String = LeDedo()
        Return dedo IsNot Nothing AndAlso dedo = Digital(template)
    End Function

    ' The template carries the user as "digest;master;matrícula".
    Public Function SetUser(ByVal template As Object, ByVal id As String, ByVal master As Boolean) As Object Implements Hamster.SetUser
        Return Digital(template) & ";" & master & ";" & id
    End Function

    Public ReadOnly Property Brightness() As Integer Implements Hamster.Brightness
        Get
            Return Ajuste("HAMSTER_BRILHO", 128)
        End Get
    End Property

    Public ReadOnly Property Sensitivity() As Integer Implements Hamster.Sensitivity
        Get
            Return Ajuste("HAMSTER_SENSIBILIDADE", 4)
        End Get
    End Property

    Private Shared Function Ajuste(ByVal variavel As String, ByVal padrao As Integer) As Integer
        Dim valor As String = Environment.GetEnvironmentVariable(variavel)
        If String.IsNullOrEmpty(valor) Then Return padrao
        Return CInt(valor)
    End Function

    ' The finger's part of a template, with or without a user set in it.
    Friend Shared Function Digital(ByVal template As Object) As String
        Return CStr(template).Split(";"c)(0)
    End Function
End Class

Public Interface Alternativo
    Function Bio_CarregaTemplate(ByVal template As Object) As Boolean
    Function Bio_ProcuraTemplate(ByVal id As Object, ByVal template As Object) As String
    ReadOnly Property KernelLastError() As Integer
End Interface

Public Class AlternativoClass
    Implements Alternativo

    ' How many templates the kernel holds; a new matrícula past that fails with error 601.
    Public Const CapacidadeTemplates As Integer = 100
    Public Const ErroLimiteCarga As Integer = 601

    ' Kept templates, with their master flag, by matrícula.
    ReadOnly _templates As New Collections.Generic.Dictionary(Of String, String)
    Dim _ultimoErro As Integer

    Public Function Bio_CarregaTemplate(ByVal template As Object) As Boolean Implements Alternativo.Bio_CarregaTemplate
        Dim matricula As String = CStr(template).Split(New Char() {";"c}, 3)(2)
        If Not _templates.ContainsKey(matricula) AndAlso _templates.Count >= CapacidadeTemplates Then
            _ultimoErro = ErroLimiteCarga
            Return False
        End If
        _templates(matricula) = CStr(template)
        _ultimoErro = 0
        Return True
    End Function

    Public Function Bio_ProcuraTemplate(ByVal id As Object, ByVal template As Object) As String Implements Alternativo.Bio_ProcuraTemplate
        Dim dedo As String = HamsterClass.Digital(template)
        For Each par In _templates
            If HamsterClass.Digital(par.Value) = dedo Then
                _ultimoErro = 0
                Return par.Key
            End If
        Next
        Return ""
    End Function

    Public ReadOnly Property KernelLastError() As Integer Implements Alternativo.KernelLastError
        Get
            Return _ultimoErro
        End Get
    End Property
End Class
