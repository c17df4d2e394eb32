Imports System.Data.SQLite
Imports it.zenvozo.base
Imports it.zenvozo.telsatix

Module modCom

    Public sFile As String
    Public ApplCol As New clsSistCol(Color.FromArgb(200, 216, 243), SystemColors.ControlText, Color.FromArgb(0, 123, 195), Color.White, Color.DarkGray, Color.White) 'Impostiamo 2 colori di fondo (uno per la barra, l'altro il bordo dei pulsanti)

    Public psswdEcho As String = "PASSWORD_PLACEHOLDER"

    ''' <summary>
    ''' Shows the main form only when no instance exists yet, so repeated calls never open a second
    ''' window.
    ''' </summary>
    Public Sub AvviaSoftware(ByVal tempo As Integer)
        If My.Forms.m_FrmMainEcho Is Nothing Then My.Forms.FrmMainEcho.Show()
    End Sub

End Module
