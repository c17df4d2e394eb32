' Checks the program's start against a fresh user folder. Each test first calls NuovoUtente, which
' deletes TelsatixGroup under HOME and reopens the databases, so the tests share that folder and
' run one at a time. Two tests point the database path at a folder holding telsatixU.temp, which
' the start treats as a database another user holds. The last test repeats the start in a separate
' application domain and reads its outcome back as a string.
Imports System.IO
Imports it.zenvozo.base
Imports it.zenvozo.telsatix
Imports WELTAVAN

''' <summary>Start: the databases the splash opens and the two first windows.</summary>
Public Class AvvioTest

    <Fact>
    Public Sub ImpostaTelsatixDB_PreparaLaCartellaUtenteEApreIDatabase()
        Dim home As String = NuovoUtente()
        Dim cartella As String = Path.Combine(home, "TelsatixGroup")
        ' The first line of the path file must name the user folder; backslashes in it are read as
        ' slashes before the comparison.
        Assert.Equal(cartella, File.ReadAllLines(Path.Combine(cartella, "percorsoDb.txt"))(0).Replace("\", "/"))
        Assert.True(File.Exists(Path.Combine(cartella, "telsatixU.db")))
        Assert.Equal(ConnectionState.Open, ZenvozoIO.conn.State)
        Assert.Equal(ConnectionState.Open, ZenvozoIO.connUte.State)
        Assert.Equal(ConnectionState.Open, Database.connTelsatix.State)
    End Sub

    <Fact>
    Public Sub ApriConnTelsatixUte_DatabaseInUsoDaAltroUtente_NonApre()
        Dim home As String = NuovoUtente()
        Dim condivisa As String = Path.Combine(home, "condivisa")
        Directory.CreateDirectory(condivisa)
        File.WriteAllText(Path.Combine(condivisa, "telsatixU.temp"), "")
        ' Setting percorsoDb directly skips the path file, so ApriConnTelsatixUte looks in the
        ' shared folder.
        ZenvozoIO.percorsoDb = condivisa
        Dim messaggi As List(Of String) = ConMessaggi(Sub() Database.ApriConnTelsatixUte())
        Assert.Contains(messaggi, Function(m) m.Contains("in uso da altro utente"))
        Assert.Equal(ConnectionState.Closed, ZenvozoIO.connUte.State)
        ' With the marker present, opening stops before any database file is made.
        Assert.False(File.Exists(Path.Combine(condivisa, "telsatixU.db")))
    End Sub

    <Fact>
    Public Sub SplashEFinestraPrincipale_SiAprono()
        NuovoUtente()
        Dim splash As New FrmSplashEcho
        splash.Show()
        Application.DoEvents()
        Assert.True(splash.Visible)
        Dim principale As New FrmMainEcho
        ' The timer closes any message box the first show raises, so the test is not blocked.
        ConMessaggi(Sub()
                        principale.Show()
                        Application.DoEvents()
                    End Sub)
        Assert.True(principale.Visible)
        ' Menu texts keep their access-key ampersand, hence "&Archivi".
        Dim menu As String() = principale.MenuStrip.Items.Cast(Of ToolStripItem).Select(Function(i) i.Text).ToArray
        Assert.Contains("Progetto", menu)
        Assert.Contains("&Archivi", menu)
        principale.Hide()
        splash.Hide()
    End Sub

    ''' <summary>
    ''' The start when another user holds the shared database: the splash's ImpostaTelsatixDB, run in
    ''' a fresh application domain as at the program's start (no user connection made yet), shows the
    ''' message and leaves the user connection closed, so the splash ends the program.
    ''' </summary>
    <Fact>
    Public Sub Avvio_DatabaseInUsoDaAltroUtente_MessaggioESenzaConnessione()
        Dim condivisa As String = Path.Combine(NuovoUtente(), "condivisa")
        Directory.CreateDirectory(condivisa)
        File.WriteAllText(Path.Combine(condivisa, "telsatixU.temp"), "")
        ' This time the shared folder is reached through percorsoDb.txt, as the real start reads
        ' it.
        File.WriteAllText(Path.Combine(ZenvozoIO.percorsoUte, "percorsoDb.txt"), condivisa)
        Dim dominio As AppDomain = AppDomain.CreateDomain("avvio", Nothing, AppDomain.CurrentDomain.SetupInformation)
        dominio.DoCallBack(AddressOf AvvioInAltroDominio)
        ' "True|Closed" means the message was seen and connUte stayed closed.
        Assert.Equal("True|Closed", dominio.GetData("esito"))
        AppDomain.Unload(dominio)
    End Sub

    Private Shared Sub AvvioInAltroDominio()
        Dim esito As String
        Try
            Dim messaggi As List(Of String) = ConMessaggi(Sub() Database.ImpostaTelsatixDB())
            esito = String.Join(" ", messaggi).Contains("in uso da altro utente") & "|" & ZenvozoIO.connUte.State.ToString
        Catch ex As Exception
            ' An exception becomes its type name, so the outer assert fails showing it.
            esito = ex.GetType.Name
        End Try
        ' The caller's GetData on dominio reads this value, since it is the same domain.
        AppDomain.CurrentDomain.SetData("esito", esito)
    End Sub

End Class
