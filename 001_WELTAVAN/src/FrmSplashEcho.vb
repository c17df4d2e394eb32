' Startup splash form. Its constructor sets up the database with Database.ImpostaTelsatixDB and
' ends the program unless ZenvozoIO.connUte is open. Accepting opens FrmMainEcho; refusing ends
' the application.
Imports it.zenvozo.base
Imports it.zenvozo.telsatix

Public Class FrmSplashEcho
    Private Sub BtnAcc_Click(sender As Object, e As EventArgs) Handles btnAcc.Click
        FrmMainEcho.Show()
        Me.Close()
    End Sub

    Private Sub FrmSplashEcho_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
        Database.ImpostaTelsatixDB()
        If ZenvozoIO.connUte.State <> ConnectionState.Open Then End

    End Sub

    Private Sub BtnRifiuto_Click(sender As Object, e As EventArgs) Handles BtnRifiuto.Click
        Me.Close()
        End
    End Sub
End Class
