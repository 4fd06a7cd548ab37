' Sets the brightness and sensitivity trackbars from a new Hamster instance's current values on
' load.
Imports Kernel7x


Public Class frmAjuste

    Dim _hamster As Hamster

    Private Sub frmAjuste_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        _hamster = New HamsterClass

        tbarBrilho.Value = _hamster.Brightness
        tbarSensibilidade.Value = _hamster.Sensitivity

    End Sub
End Class
