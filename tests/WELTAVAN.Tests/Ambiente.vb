Imports System.IO
Imports System.Reflection
Imports it.zenvozo.base
Imports it.zenvozo.telsatix

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Shared setup of the tests: a first start of a new user (the test host gets a HOME of its own,
''' in obj) and a closer for the message boxes the program shows.
''' </summary>
Public Module Ambiente

    ''' <summary>Empties the user's folder and opens the databases as the start does; returns HOME.</summary>
    Public Function NuovoUtente() As String
        Dim home As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        ZenvozoIO.connUte.Close()
        If Directory.Exists(Path.Combine(home, "TelsatixGroup")) Then Directory.Delete(Path.Combine(home, "TelsatixGroup"), True)
        Database.ImpostaTelsatixDB()
        Return home
    End Function

    ''' <summary>
    ''' Starts a new user, shows the main window and opens the archive of elements from its menu,
    ''' as the user reaches it; returns the archive and, in principale, the main window.
    ''' </summary>
    Public Function ArchivioElementi(ByRef principale As FrmMainEcho) As FrmArchElem
        NuovoUtente()
        Dim m As FrmMainEcho = Ambiente.Principale()
        m.ArchivioElementiToolStripMenuItem.PerformClick()
        principale = m
        Return WELTAVAN.My.MyProject.Forms.FrmArchElem
    End Function

    ''' <summary>The main window, shown as at start (the forms of the jobs are its MDI children); returns it.</summary>
    Public Function Principale() As FrmMainEcho
        Dim m As FrmMainEcho = WELTAVAN.My.MyProject.Forms.FrmMainEcho
        ConMessaggi(Sub()
                        m.Show()
                        Application.DoEvents()
                    End Sub)
        Return m
    End Function

    ''' <summary>
    ''' Runs azione while a timer closes every message box it opens (with the answer risposta, if
    ''' given); returns their texts.
    ''' </summary>
    Public Function ConMessaggi(ByVal azione As Action, Optional ByVal risposta As DialogResult = DialogResult.None) As List(Of String)
        Dim testi As New List(Of String)
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                   If f.GetType.Name.Contains("MessageBox") Then
                                       testi.Add(String.Join(" ", f.GetType.GetFields(BindingFlags.Instance Or BindingFlags.NonPublic).
                                                 Where(Function(c) c.FieldType Is GetType(String)).Select(Function(c) c.GetValue(f))))
                                       If risposta = DialogResult.None Then f.Close() Else f.DialogResult = risposta
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            azione()
        Finally
            t.Stop()
        End Try
        Return testi
    End Function

    ''' <summary>Runs azione, which opens a dialog of type T, and lets guida fill and close it once.</summary>
    Public Sub Guida(Of T As Form)(ByVal azione As Action, ByVal guida As Action(Of T))
        Dim fatto As Boolean = False
        Dim tm As New Timer With {.Interval = 300}
        AddHandler tm.Tick, Sub()
                                For Each d As Form In Application.OpenForms.Cast(Of Form).ToList
                                    If Not fatto AndAlso TypeOf d Is T AndAlso d.Visible Then
                                        fatto = True
                                        guida(CType(d, T))
                                    End If
                                Next
                            End Sub
        tm.Start()
        Try
            ConMessaggi(azione)
        Finally
            tm.Stop()
        End Try
    End Sub

    ''' <summary>
    ''' The user's way to a calculation of the project: a click on the tree node nodo (PulisciForm, the
    ''' list FrmRap), then on Modifica of row riga of the list.
    ''' </summary>
    Public Sub Modifica(ByVal m As FrmMainEcho, ByVal nodo As String, ByVal riga As Integer)
        Dim n As TreeNode = m.TvwEcho.Nodes.Find(nodo, True)(0)
        Clic(m.TvwEcho, "OnNodeMouseClick", New TreeNodeMouseClickEventArgs(n, MouseButtons.Left, 1, 0, 0))
        Clic(WELTAVAN.My.MyProject.Forms.FrmRap.GrdRap, "OnCellClick", New DataGridViewCellEventArgs(4, riga))
        Application.DoEvents()
    End Sub

    ''' <summary>Raises the control's own On... method, as a click of the user does.</summary>
    Private Sub Clic(ByVal c As Control, ByVal metodo As String, ByVal e As EventArgs)
        c.GetType.GetMethod(metodo, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {e.GetType}, Nothing).Invoke(c, {e})
    End Sub

    ''' <summary>Types testo into a cell of the grid as the user does: the edit ends with CellEndEdit.</summary>
    Public Sub Scrivi(g As DataGridView, riga As Integer, colonna As Integer, testo As String)
        g.CurrentCell = g(colonna, riga)
        g.BeginEdit(True)
        g.EditingControl.Text = testo
        g.NotifyCurrentCellDirty(True)
        g.EndEdit()
    End Sub

End Module
