' Main window of an acoustic design and testing program. It creates or opens a project, loads it
' from a SQLite file into the shared Prog object, and rebuilds the navigation tree from
' Prog.calcoli. When a tree node or menu item is clicked, it opens the matching editor form.
' Opening runs through OpenFile, or the command line in Load, then Apri, which reads the UI table
' and hands off to ApriProg or ApriMis before CaricaAlbero rebuilds the tree. The tree, the editor
' forms and the report menus share Prog and the path sFile, and each child node's Tag holds the
' 1-based position of its item in a Prog.calcoli list. InitClass must run before a new or opened
' project replaces Prog, because it offers to save the current one and resets sFile and the menus.
Imports System.Data.SQLite
Imports System.Data.OleDb
Imports it.zenvozo.base
Imports it.zenvozo.telsatix
Imports it.zenvozo.telsatix.dwg
Imports System.Drawing.Printing
Imports MigraDoc.DocumentObjectModel.Styles
Imports MigraDoc.DocumentObjectModel
Imports MigraDoc.DocumentObjectModel.Shapes
Imports MigraDoc.RtfRendering
Imports MigraDoc.Rendering.Forms.Previews
Imports MigraDoc.Rendering
Imports MigraDoc.DocumentObjectModel.Tables
Imports System.IO
Public Class FrmMainEcho

    Private m_ChildFormNumber As Integer

    ''' <summary>
    ''' Opens an existing project. InitClass goes first so the user can save or keep the current
    ''' project. The file is then loaded into Prog and the tree is rebuilt from it.
    ''' </summary>
    Public Sub OpenFile(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        ' InitClass returns False only when the user presses Cancel on its save prompt; in that
        ' case nothing is changed.
        If Not InitClass() Then Exit Sub
        Dim OpenFileDialog As New OpenFileDialog
        OpenFileDialog.Filter = "File WELTAVAN 7 (*.eg)|*.eg|Tutti i file (*.*)|*.*"

        If OpenFileDialog.ShowDialog(Me) = DialogResult.OK Then
            sFile = OpenFileDialog.FileName

            ' The chosen path goes straight into the connection string. The connection lives only
            ' while Apri copies the file's tables into Prog, so no connection stays open while the
            ' user edits.
            Dim cnn As New SQLiteConnection
            cnn.ConnectionString = "Data Source=" & sFile & ";"
            cnn.Open()

            Apri(cnn)

            cnn.Close()
            cnn.Dispose()
            ' Apri does not assign Prog when the UI table is empty, so Prog keeps its earlier
            ' value; this check stops here only when no project was loaded before.
            If Prog Is Nothing Then Exit Sub
            ' The same switch on TipoCalc is repeated in Load and in the three new-project
            ' handlers, so a change to the report menus must be made in all of them. In TipoCalc 2
            ' the detailed report shows measurements and the stratigraphy report is hidden.
            If Prog.TipoCalc = 2 Then
                ConDettaglioCalcoliToolStripMenuItem.Text = "Con dettaglio misure"
                ConDettaglioStratigrafieToolStripMenuItem.Visible = False
            Else
                ConDettaglioCalcoliToolStripMenuItem.Text = "Con dettaglio calcoli"
                ConDettaglioStratigrafieToolStripMenuItem.Visible = True
            End If

            ' Must come after Apri has filled Prog, because CaricaAlbero reads Bclass, DestUso,
            ' TipoCalc and every calcoli list.
            CaricaAlbero()

        Else

            ' InitClass has already enabled these items and cleared sFile, so a cancelled dialog
            ' turns them off again.
            SaveAsToolStripMenuItem.Enabled = False
            SaveToolStripMenuItem.Enabled = False
            RelazioneToolStripMenuItem.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' Save As: asks for a path, confirms before overwriting an existing file, then Salva writes
    ''' Prog to sFile.
    ''' </summary>
    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        Dim SaveFileDialog As New SaveFileDialog
        SaveFileDialog.Filter = "File WELTAVAN 7 (*.eg)|*.eg|Tutti i file (*.*)|*.*"

        If SaveFileDialog.ShowDialog(Me) = DialogResult.OK Then
            sFile = SaveFileDialog.FileName

            If My.Computer.FileSystem.FileExists(sFile) Then
                Dim result As DialogResult = MessageBox.Show("Progetto già presente. Sovrascrivere?", "Salva", MessageBoxButtons.OKCancel)
                If result = Windows.Forms.DialogResult.Cancel Then Exit Sub
            End If
            Salva()
        End If
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Public Sub New()

        ' Chiamata richiesta dalla finestra di progettazione.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().

    End Sub

    ''' <summary>
    ''' Hides every open form except this one, so that only the child form about to be shown is
    ''' visible. Each menu and tree handler calls it before its Show.
    ''' </summary>
    Private Sub PulisciForm()
        On Error Resume Next 'fondamentale se si chiude un form eliminandolo

        Dim oChild As Form

        ' Because of On Error Resume Next, a form that raises an error while hiding is skipped and
        ' the loop goes on with the rest.
        For Each oChild In My.Application.OpenForms

            If oChild Is Me Then
                'skip
            Else
                ' Hiding rather than closing keeps the default form instances alive, so a later
                ' Show brings back the same instance with its state.
                oChild.Hide() 'chiudere tutto tranne questo form (per evitare che se richiamo più volte un form questo si apra moltissime volte)
            End If

        Next

    End Sub

    ''' <summary>
    ''' Save: uses sFile when it is set, otherwise asks for a path first. FormClosing and InitClass
    ''' also call it directly, passing Nothing.
    ''' </summary>
    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        If sFile = "" Then
            Dim SaveFileDialog As New SaveFileDialog
            SaveFileDialog.Filter = "File WELTAVAN 7 (*.eg)|*.eg|Tutti i file (*.*)|*.*"
            ' The dialog result is not checked. Cancelling leaves FileName empty, and the next
            ' test catches that.
            SaveFileDialog.ShowDialog(Me)
            sFile = SaveFileDialog.FileName
            If sFile = "" Then Exit Sub 'utente ha chiuso la finestra di dialogo
        End If
        Salva()
    End Sub

    ''' <summary>
    ''' Loads a whole project from an open SQLite connection into a new Prog. It reads the header
    ''' row of UI, then either the measurement tables through ApriMis or the design tables through
    ''' ApriProg, then the optional anagr row. Finally it sets the window title and shows FrmProg.
    ''' </summary>
    Private Sub Apri(ByRef cnn As SQLite.SQLiteConnection)

        Dim cmm As SQLiteCommand
        Dim data_read As SQLiteDataReader

        ' Only the first row of UI is used. Its tipoCalc value goes into the ClsUnitaImm
        ' constructor, and every later branch depends on it.
        cmm = New SQLiteCommand("SELECT * FROM UI", cnn)
        data_read = cmm.ExecuteReader

        If data_read.HasRows Then
            data_read.Read()
            Prog = New ClsUnitaImm(data_read("tipoCalc"))

            Prog.descr = data_read("descr").ToString()

            Prog.DestUso = data_read("destUso")

            ' TipoCalc 2 reads bFiducia and must do so before ApriMis, because each ClsCampione is
            ' built with Prog.Bfiducia. The other modes read bClass instead and load the design
            ' tables.
            If Prog.TipoCalc = 2 Then
                Prog.Bfiducia = data_read("bFiducia")
                ApriMis(cnn)
            Else
                Prog.Bclass = data_read("bClass")
                ApriProg(cnn)
            End If

            ' The reader has to be closed before the same command is reused for the anagr query.
            data_read.Close()

            ' The anagr table is optional. Any error while reading it is swallowed, the reader is
            ' closed, and Prog.anagr is left unchanged. ToString turns DBNull fields into empty
            ' strings.
            Try
                cmm.CommandText = "SELECT * FROM anagr"
                data_read = cmm.ExecuteReader()

                If data_read.HasRows Then
                    data_read.Read()
                    With Prog.anagr
                        .committente = data_read("committente").ToString
                        .indirizzo = data_read("indirizzo").ToString
                        .telefono = data_read("telefono").ToString
                        .email = data_read("email").ToString
                        .esecutore = data_read("esecutore").ToString
                        .commento = data_read("commento").ToString
                    End With
                End If

                data_read.Close()
            Catch ex As Exception
                If data_read.IsClosed = False Then data_read.Close()
            End Try

        Else
            ' With no UI row the method returns before PulisciForm and FrmProg.Show, and Prog is
            ' not assigned.
            MessageBox.Show("Nessun dato nel file")
            Exit Sub
        End If

        PulisciForm()

        ' Bclass 0 gives the passive-requirements title whatever TipoCalc is. Otherwise TipoCalc 1
        ' gives the design title and any other value gives the testing title. In TipoCalc 2 Bclass
        ' is not read from the file, so it keeps the value the constructor gave it.
        If Prog.Bclass = 0 Then
            Me.Text = "WELTAVAN 7 - Progettazione requisiti acustici passivi - " & sFile
        Else
            If Prog.TipoCalc = 1 Then
                Me.Text = "WELTAVAN 7 - Classificazione acustica - Progettazione - " & sFile
            Else
                Me.Text = "WELTAVAN 7 - Classificazione acustica - Collaudo - " & sFile
            End If
        End If

        'visualizzo form di progetto
        FrmProg.Show()

    End Sub

    ''' <summary>
    ''' Reads the design tables in ID order and appends one object per row to a Prog.calcoli list.
    ''' Facades always go to list 1, dividers to the list named by their own Tipo, footfall rows to
    ''' their tipo column reduced below 11, plants to their tipo column, and absorption rooms always
    ''' to list 9. Element details come from ApriFacc, ApriDiv, ApriCalp and ApriAssorb, which query
    ''' the same connection while the outer reader is still open.
    ''' </summary>
    Private Sub ApriProg(ByRef cnn As SQLiteConnection)
        Dim cmm As SQLiteCommand
        Dim data_read As SQLiteDataReader
        Dim ID As Integer
        Dim facc As ClsFacciata
        Dim divs As ClsDivisorio
        Dim calp As ClsCalpestio
        Dim imp As ClsImpianto
        Dim amb As ClsAssorb

        cmm = New SQLiteCommand("", cnn)
        cmm.CommandText = "SELECT * FROM facciate ORDER BY ID"
        data_read = cmm.ExecuteReader

        While data_read.Read

            ID = data_read("ID")
            facc = ApriFacc(ID, cnn)
            ' A missing Mui column or a DBNull value makes the assignment throw. The empty Catch
            ' leaves Mui as ApriFacc set it.
            Try
                facc.Mui = data_read("Mui")
            Catch ex As Exception
            End Try
            Prog.calcoli(1).Add(facc)
        End While
        data_read.Close()

        'divisori vert/oriz interni
        cmm.CommandText = "SELECT * FROM divisori ORDER BY ID"
        data_read = cmm.ExecuteReader
        While data_read.Read
            ID = data_read("ID")
            divs = ApriDiv(ID, cnn)
            ' Unlike the facade loop, there is no guard here, so a DBNull Mui raises an exception
            ' that propagates out of Apri.
            divs.Mui = data_read("Mui")

            ' The target list comes from the object's Tipo, which ApriDiv sets. CaricaAlbero shows
            ' list 2 as walls, list 0 as floors, and lists 6 and 8 as walls and floors within the
            ' same unit.
            Prog.calcoli(divs.Tipo).Add(divs)
        End While
        data_read.Close()

        'calpestio
        cmm.CommandText = "SELECT * FROM calpestio ORDER BY ID"
        data_read = cmm.ExecuteReader
        While data_read.Read
            ID = data_read("ID")
            calp = ApriCalp(ID, cnn)
            calp.Mui = data_read("Mui")

            Dim Tipo As Integer
            Tipo = data_read("tipo")
            ' Stored types above 10 are mapped back onto the list indices, for example 13 becomes
            ' 3 and 17 becomes 7. The tree shows list 3 as footfall and list 7 as footfall within
            ' the unit.
            If Tipo > 10 Then Tipo = Tipo - 10

            Prog.calcoli(Tipo).Add(calp)
        End While
        data_read.Close()

        'impianto
        cmm.CommandText = "SELECT * FROM impianti ORDER BY ID"
        data_read = cmm.ExecuteReader
        While data_read.Read
            ID = data_read("ID")

            imp = New ClsImpianto
            With imp
                .Mui = data_read("Mui")
                .descr = data_read("descr").ToString
                .Li = data_read("Li")
            End With
            ' The tipo column is used directly as the list index. The tree reads plants from lists
            ' 4 and 5.
            Prog.calcoli(data_read("tipo")).Add(imp)
        End While
        data_read.Close()

        'ambienti
        cmm.CommandText = "SELECT * FROM assorb ORDER BY ID"
        data_read = cmm.ExecuteReader
        ' The reader is used only when it is still open after ExecuteReader.
        If Not data_read.IsClosed Then
            While data_read.Read
                ID = data_read("ID")
                amb = ApriAssorb(ID, cnn)

                Prog.calcoli(9).Add(amb)
            End While
            data_read.Close()
        End If

    End Sub

    ''' <summary>
    ''' OleDb counterpart of ApriProg with the same tables and list routing. Here each object is
    ''' created first and then filled by the ...Mdb helpers. Footfall rows use their tipo column
    ''' both for the constructor and as the list index, with no reduction by 10.
    ''' </summary>
    Private Sub ApriProgMdb(ByRef cnn As OleDbConnection)
        Dim cmm As OleDbCommand
        Dim data_read As OleDbDataReader
        Dim ID As Integer
        Dim facc As ClsFacciata
        Dim divs As ClsDivisorio
        Dim calp As ClsCalpestio
        Dim imp As ClsImpianto
        Dim amb As ClsAssorb

        cmm = New OleDbCommand("", cnn)
        cmm.CommandText = "SELECT * FROM facciate ORDER BY ID"
        data_read = cmm.ExecuteReader

        While data_read.Read
            ID = data_read("ID")
            facc = New ClsFacciata
            ApriFaccMdb(ID, facc, cnn)
            facc.Mui = data_read("Mui")

            Prog.calcoli(1).Add(facc)
        End While
        data_read.Close()

        'divisori vert/oriz interni
        cmm.CommandText = "SELECT * FROM divisori ORDER BY ID"
        data_read = cmm.ExecuteReader
        While data_read.Read
            ID = data_read("ID")
            divs = ApriDivMdb(ID, cnn)
            divs.Mui = data_read("Mui")

            Prog.calcoli(divs.Tipo).Add(divs)
        End While
        data_read.Close()

        'calpestio
        cmm.CommandText = "SELECT * FROM calpestio ORDER BY ID"
        data_read = cmm.ExecuteReader
        While data_read.Read
            ID = data_read("ID")
            ' When tipo cannot be converted, for example a DBNull, the footfall object is built
            ' with 0 instead.
            Try
                calp = New ClsCalpestio(data_read("tipo"))
            Catch ex As Exception
                calp = New ClsCalpestio(0)
            End Try
            ApriCalpMdb(ID, calp, cnn)
            calp.Mui = data_read("Mui")

            Prog.calcoli(data_read("tipo")).Add(calp)
        End While
        data_read.Close()

        'impianto
        cmm.CommandText = "SELECT * FROM impianti ORDER BY ID"
        data_read = cmm.ExecuteReader
        While data_read.Read
            ID = data_read("ID")

            imp = New ClsImpianto
            With imp
                .Mui = data_read("Mui")
                .descr = data_read("descr").ToString
                .Li = data_read("Li")
            End With
            Prog.calcoli(data_read("tipo")).Add(imp)
        End While
        data_read.Close()

        'ambienti
        cmm.CommandText = "SELECT * FROM assorb ORDER BY ID"
        data_read = cmm.ExecuteReader
        If Not data_read.IsClosed Then
            While data_read.Read
                ID = data_read("ID")
                amb = New ClsAssorb
                ApriAssorbMdb(ID, amb, cnn)

                Prog.calcoli(9).Add(amb)
            End While
            data_read.Close()
        End If
    End Sub

    ''' <summary>
    ''' Loads a measurement project. Each row of calc, sorted by tipo and then ID, becomes one
    ''' ClsCampione with its measured values taken from mis. Rows are appended in that order, so
    ''' positions inside each list, and therefore the tree Tags, follow ascending ID.
    ''' </summary>
    Private Sub ApriMis(ByRef cnn As SQLiteConnection)
        Dim cmm, cmm1 As SQLiteCommand
        Dim data_read, data_read1 As SQLiteDataReader
        Dim campione As ClsCampione

        cmm = New SQLiteCommand("", cnn)
        ' A second command on the same connection runs the mis query while the calc reader is
        ' still open.
        cmm1 = New SQLiteCommand("", cnn)

        cmm.CommandText = "SELECT * FROM calc ORDER BY tipo,ID"
        data_read = cmm.ExecuteReader

        While data_read.Read
            'dati del calcolo
            campione = New ClsCampione(Prog.Bfiducia)
            With campione
                .Tipo = data_read("tipo")
                .descr = data_read("descr").ToString
                .Mh = data_read("Mh")
                .Ch = data_read("Ch")
                .Mui = data_read("mui")
            End With


            ' For a calc row with tipo 3 and ID 2, the query asks for mis rows with tipo=3 and
            ' ID=2 sorted by IDmis. CInt makes both values plain integers in the SQL text.
            cmm1.CommandText = "SELECT * FROM mis WHERE tipo=" + CInt(data_read("tipo")).ToString + " AND ID=" + CInt(data_read("ID")).ToString + " ORDER BY IDmis"
            data_read1 = cmm1.ExecuteReader

            While data_read1.Read
                ' Each measurement lands in X at the slot named by its IDmis, so gaps in IDmis
                ' leave the matching slots as the constructor set them.
                campione.X(data_read1("IDmis")) = data_read1("X")
            End While
            data_read1.Close()

            ' The list index is the row's tipo, the same number the tree and FrmCampione use as
            ' TipoRap.
            Prog.calcoli(data_read("tipo")).Add(campione)
        End While
        data_read.Close()

        cmm1.Dispose()
        cmm.Dispose()
    End Sub

    ''' <summary>
    ''' OleDb counterpart of ApriMis. It reads the same calc and mis queries and routes samples to
    ''' the lists in the same way.
    ''' </summary>
    Private Sub ApriMisMdb(ByRef cnn As OleDbConnection)
        Dim cmm, cmm1 As OleDbCommand
        Dim data_read, data_read1 As OleDbDataReader
        Dim campione As ClsCampione

        cmm = New OleDbCommand("", cnn)
        cmm1 = New OleDbCommand("", cnn)

        cmm.CommandText = "SELECT * FROM calc ORDER BY tipo,ID"
        data_read = cmm.ExecuteReader

        While data_read.Read
            'dati del calcolo
            campione = New ClsCampione(Prog.Bfiducia)
            With campione
                .Tipo = data_read("tipo")
                .descr = data_read("descr").ToString
                .Mh = data_read("Mh")
                .Ch = data_read("Ch")
                .Mui = data_read("mui")
            End With


            cmm1.CommandText = "SELECT * FROM mis WHERE tipo=" + CInt(data_read("tipo")).ToString + " AND ID=" + CInt(data_read("ID")).ToString + " ORDER BY IDmis"
            data_read1 = cmm1.ExecuteReader

            While data_read1.Read
                campione.X(data_read1("IDmis")) = data_read1("X")
            End While
            data_read1.Close()

            Prog.calcoli(data_read("tipo")).Add(campione)
        End While
        data_read.Close()

        cmm1.Dispose()
        cmm.Dispose()
    End Sub

    ''' <summary>
    ''' On close, the shared connections are closed if open and ChiudiConnServer is called. End then
    ''' terminates the whole application at once, including any other open forms. Errors during this
    ''' sequence are ignored.
    ''' </summary>
    Private Sub FrmMainEcho_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            If ZenvozoIO.conn.State = ConnectionState.Open Then ZenvozoIO.conn.Close()
            If ZenvozoIO.connUte.State = ConnectionState.Open Then ZenvozoIO.connUte.Close()

            ZenvozoIO.ChiudiConnServer()

            End
        Catch

        End Try
    End Sub


    ''' <summary>
    ''' Asks to save only when a project is loaded. Cancel keeps the window open through e.Cancel.
    ''' Yes runs the Save handler, which asks for a path when sFile is empty; if that dialog is
    ''' cancelled, closing still goes ahead.
    ''' </summary>
    Private Sub FrmMainEcho_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Not Prog Is Nothing Then
            Dim result As DialogResult = MessageBox.Show("Salvare il progetto " & sFile & "?", "Salva", MessageBoxButtons.YesNoCancel)
            If result = Windows.Forms.DialogResult.Cancel Then
                e.Cancel = True
            Else
                If result = Windows.Forms.DialogResult.Yes Then
                    SaveToolStripMenuItem_Click(Nothing, Nothing)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The archive forms are opened outside any project; PulisciForm first hides whatever child was
    ''' showing.
    ''' </summary>
    Private Sub ArchivioElementiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArchivioElementiToolStripMenuItem.Click
        PulisciForm()
        FrmArchElem.Show()
    End Sub

    ''' <summary>
    ''' Opens the stratigraphy form in archive layout: the open/save panel is shown and the
    ''' OK/cancel panel is hidden.
    ''' </summary>
    Private Sub ArchivioStratigrafieToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArchivioStratigrafieToolStripMenuItem.Click
        PulisciForm()
        With FrmParete
            .MdiParent = Me
            .WindowState = FormWindowState.Maximized
            ' MisuraInt leaves room for the left tree panel when it is visible.
            .Size = MisuraInt()
            .ControlBox = False
            .pnlApriSalva.Visible = True
            .pnlOkAnn.Visible = False
            .Show()
        End With
    End Sub

    Private Sub ArchivioMaterialiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArchivioMaterialiToolStripMenuItem.Click
        PulisciForm()
        With FrmArchMat
            .MdiParent = Me
            .Size = MisuraInt()
            .ControlBox = False
            .WindowState = FormWindowState.Maximized
            .Show()
        End With
    End Sub

    ''' <summary>
    ''' Single-element calculations use ID 0. The tree never gives that position to a project item,
    ''' since its item positions start at 1.
    ''' </summary>
    Private Sub D2mnTwToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles D2mnTwToolStripMenuItem.Click
        PulisciForm()
        With FrmFacciata
            .ID = 0
            .MdiParent = Me
            .Size = MisuraInt()
            .WindowState = FormWindowState.Maximized
            .Show()
        End With
    End Sub

    Private Sub RwParetiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RwParetiToolStripMenuItem.Click
        PulisciForm()
        With FrmDivInt
            .ID = 0
            ' TipoRap 2 and 0 are the wall and floor list indices, the same values the tree uses
            ' for its ndRwPar and ndRwSol nodes.
            .TipoRap = 2
            .MdiParent = Me
            .WindowState = FormWindowState.Maximized
            .Size = MisuraInt()
            .Show()
        End With
    End Sub

    Private Sub RwSolaiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RwSolaiToolStripMenuItem.Click
        PulisciForm()
        With FrmDivInt
            .ID = 0
            .TipoRap = 0
            .MdiParent = Me
            .Size = MisuraInt()
            .WindowState = FormWindowState.Maximized
            .Show()
        End With
    End Sub

    Private Sub LnwToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LnwToolStripMenuItem.Click
        PulisciForm()
        ' FrmTipoCalp is modal, so its choice is made before FrmCalpestio opens.
        FrmTipoCalp.ShowDialog()
        With FrmCalpestio
            .ID = 0
            .MdiParent = Me
            .Size = MisuraInt()
            .WindowState = FormWindowState.Maximized
            .Show()
        End With
    End Sub

    Private Sub T60ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T60ToolStripMenuItem.Click
        PulisciForm()
        With FrmAssorb
            .ID = 0
            .MdiParent = Me
            .WindowState = FormWindowState.Maximized
            .Size = MisuraInt()
            .Show()
        End With
    End Sub

    ''' <summary>
    ''' Starts a new passive-requirements design project: ClsUnitaImm(1) with Bclass 0. The title
    ''' carries no file name, because InitClass has just cleared sFile.
    ''' </summary>
    Public Sub RapProgToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RapProgToolStripMenuItem.Click
        If Not InitClass() Then Exit Sub

        Prog = New ClsUnitaImm(1)
        Prog.Bclass = 0 'progetto requisiti acustici passivi
        PulisciForm()
        FrmProg.Show()
        Me.Text = "WELTAVAN 7 - Progettazione requisiti acustici passivi"

        ConDettaglioCalcoliToolStripMenuItem.Text = "Con dettaglio calcoli"
        ConDettaglioStratigrafieToolStripMenuItem.Visible = True
        CaricaAlbero()
    End Sub
    ''' <summary>
    ''' Starts a new classification design project. Bclass 1 makes CaricaAlbero add the
    ''' classification node and use the Lic/Lid labels for plants.
    ''' </summary>
    Public Sub ClassProgToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClassProgToolStripMenuItem.Click
        If Not InitClass() Then Exit Sub

        Prog = New ClsUnitaImm(1)
        Prog.Bclass = 1
        PulisciForm()
        FrmProg.Show()
        Me.Text = "WELTAVAN 7 - Classificazione acustica - Progettazione"

        ConDettaglioCalcoliToolStripMenuItem.Text = "Con dettaglio calcoli"
        ConDettaglioStratigrafieToolStripMenuItem.Visible = True
        CaricaAlbero()
    End Sub
    ''' <summary>
    ''' Starts a new classification testing project with ClsUnitaImm(2). Bclass is not set here, so
    ''' CaricaAlbero reads whatever the constructor left.
    ''' </summary>
    Public Sub ClassCollToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClassCollToolStripMenuItem.Click
        If Not InitClass() Then Exit Sub

        Prog = New ClsUnitaImm(2)
        PulisciForm()
        FrmProg.Show()
        Me.Text = "WELTAVAN 7 - Classificazione acustica - Collaudo"

        ConDettaglioCalcoliToolStripMenuItem.Text = "Con dettaglio misure"
        ConDettaglioStratigrafieToolStripMenuItem.Visible = False
        CaricaAlbero()
    End Sub
    ''' <summary>
    ''' Rebuilds the tree under root node 0 from Prog. It relabels the plant nodes, trims the fixed
    ''' nodes back to six, adds or removes the classification root node, and appends the optional
    ''' nodes. It then refills every node with one child per item, using the item's 1-based position
    ''' as its Tag.
    ''' </summary>
    Public Sub CaricaAlbero()
        pnlLeft.Visible = True
        ' The Relazione menu, which the designer hides, is shown once a project is open.
        RelazioneToolStripMenuItem.Visible = True
        If Prog.Bclass = 1 Then

            ' Plant node labels depend only on Bclass: 1 gives the Lic/Lid labels, any other value
            ' the LAeq/LASmax ones.
            TvwEcho.Nodes(0).Nodes(4).Text = "Lic - Impianti a funzionamento continuo"
            TvwEcho.Nodes(0).Nodes(5).Text = "Lid - Impianti a funzionamento discontinuo"
        Else
            TvwEcho.Nodes(0).Nodes(4).Text = "LAeq - Impianti a funzionamento continuo"
            TvwEcho.Nodes(0).Nodes(5).Text = "LASmax - Impianti a funzionamento discontinuo"
        End If

        Dim n, i As Integer
        ' Removing from the last node down to index 6 keeps the remaining indices valid. With 10
        ' nodes, n is 9 and nodes 9, 8, 7 and 6 go, leaving 0 to 5.
        n = TvwEcho.Nodes(0).Nodes.Count - 1
        For i = n To 6 Step -1
            TvwEcho.Nodes(0).Nodes.RemoveAt(i)
        Next

        If Prog.Bclass = 1 Then
            ' Two root nodes means the classification node is absent and three means it is present
            ' at index 1, so repeated calls never add it twice.
            If TvwEcho.Nodes.Count = 2 Then
                Dim ndClass As New TreeNode("Classificazione acustica")
                ndClass.Name = "ndClass"
                TvwEcho.Nodes.Insert(1, ndClass)
            End If
        Else
            If TvwEcho.Nodes.Count = 3 Then
                TvwEcho.Nodes.RemoveAt(1)

            End If
        End If

        ' The three within-unit nodes are appended at positions 6, 7 and 8. The fill loops below
        ' address them by those positions, so their order must not change.
        If Prog.DestUso = 2 Then
            Dim ndDnTwPar As New TreeNode("DnTw - Isolamento acustico tra ambienti della stessa UI - Pareti")
            ndDnTwPar.Name = "ndDnTwPar"
            TvwEcho.Nodes(0).Nodes.Add(ndDnTwPar)

            Dim ndDnTwSol As New TreeNode("DnTw - Isolamento acustico tra ambienti della stessa UI - Solai")
            ndDnTwSol.Name = "ndDnTwSol"
            TvwEcho.Nodes(0).Nodes.Add(ndDnTwSol)

            Dim ndLnwInt As New TreeNode("L'nw - Livello di rumore da calpestio tra ambienti della stessa UI")
            ndLnwInt.Name = "ndLnwInt"
            TvwEcho.Nodes(0).Nodes.Add(ndLnwInt)

        End If

        ' The T60 node goes to position 9 when the within-unit nodes exist and to position 6
        ' otherwise; the T60 fill loop makes the same choice.
        If Prog.Bclass = 0 Then
            Dim ndT60 As New TreeNode("T60 - Tempo di riverberazione")
            ndT60.Name = "ndT60"
            TvwEcho.Nodes(0).Nodes.Add(ndT60)
        End If

        TvwEcho.Nodes(0).Expand()
        Dim nd As TreeNode
        ' Clearing the children of every node removes the previous project's items before the
        ' lists are read again.
        For Each nd In TvwEcho.Nodes(0).Nodes
            nd.Nodes.Clear()
        Next

        Dim descr As String = ""
        Dim cont As Integer
        Dim node As TreeNode

        ' In TipoCalc 2 every list holds ClsCampione objects, otherwise element objects; both
        ' expose descr, which becomes the node text. Tag is the position in the list (1 to Count),
        ' which NodeMouseClick hands to the editor as ID.
        For cont = 1 To Prog.calcoli(1).Count
            If Prog.TipoCalc = 2 Then
                descr = CType(Prog.calcoli(1).Item(cont), ClsCampione).descr
            Else
                descr = CType(Prog.calcoli(1).Item(cont), ClsRap).descr
            End If
            node = New TreeNode(descr)
            node.Name = "ndD2mn"
            node.Tag = cont
            TvwEcho.Nodes(0).Nodes(0).Nodes.Add(node)
        Next

        For cont = 1 To Prog.calcoli(2).Count
            If Prog.TipoCalc = 2 Then
                descr = CType(Prog.calcoli(2).Item(cont), ClsCampione).descr
            Else
                descr = CType(Prog.calcoli(2).Item(cont), ClsRap).descr
            End If
            node = New TreeNode(descr)
            node.Name = "ndRwPar"
            node.Tag = cont
            TvwEcho.Nodes(0).Nodes(1).Nodes.Add(node)
        Next

        ' List indices do not follow node order: node 0 shows list 1, node 1 list 2, node 2 list
        ' 0, and node 3 list 3.
        For cont = 1 To Prog.calcoli(0).Count
            If Prog.TipoCalc = 2 Then
                descr = CType(Prog.calcoli(0).Item(cont), ClsCampione).descr
            Else
                descr = CType(Prog.calcoli(0).Item(cont), ClsRap).descr
            End If
            node = New TreeNode(descr)
            node.Name = "ndRwSol"
            node.Tag = cont
            TvwEcho.Nodes(0).Nodes(2).Nodes.Add(node)
        Next

        For cont = 1 To Prog.calcoli(3).Count
            If Prog.TipoCalc = 2 Then
                descr = CType(Prog.calcoli(3).Item(cont), ClsCampione).descr
            Else
                descr = CType(Prog.calcoli(3).Item(cont), ClsRap).descr
            End If
            node = New TreeNode(descr)
            node.Name = "ndLnw"
            node.Tag = cont
            TvwEcho.Nodes(0).Nodes(3).Nodes.Add(node)
        Next

        For cont = 1 To Prog.calcoli(4).Count
            If Prog.TipoCalc = 2 Then
                descr = CType(Prog.calcoli(4).Item(cont), ClsCampione).descr
            Else
                ' The plant lists 4 and 5 hold ClsImpianto objects outside testing mode, hence the
                ' different cast.
                descr = CType(Prog.calcoli(4).Item(cont), ClsImpianto).descr
            End If
            node = New TreeNode(descr)
            node.Name = "ndLc"
            node.Tag = cont
            TvwEcho.Nodes(0).Nodes(4).Nodes.Add(node)
        Next

        For cont = 1 To Prog.calcoli(5).Count
            If Prog.TipoCalc = 2 Then
                descr = CType(Prog.calcoli(5).Item(cont), ClsCampione).descr
            Else
                descr = CType(Prog.calcoli(5).Item(cont), ClsImpianto).descr
            End If
            node = New TreeNode(descr)
            node.Name = "ndLd"
            node.Tag = cont
            TvwEcho.Nodes(0).Nodes(5).Nodes.Add(node)
        Next

        If Prog.DestUso = 2 Then
            For cont = 1 To Prog.calcoli(6).Count
                If Prog.TipoCalc = 2 Then
                    descr = CType(Prog.calcoli(6).Item(cont), ClsCampione).descr
                Else
                    descr = CType(Prog.calcoli(6).Item(cont), ClsRap).descr
                End If
                node = New TreeNode(descr)
                node.Name = "ndDnTwPar"
                node.Tag = cont
                TvwEcho.Nodes(0).Nodes(6).Nodes.Add(node)
            Next

            ' List 8 fills node 7 and list 7 fills node 8, matching TipoRap 8 for ndDnTwSol and 7
            ' for ndLnwInt in NodeMouseClick.
            For cont = 1 To Prog.calcoli(8).Count
                If Prog.TipoCalc = 2 Then
                    descr = CType(Prog.calcoli(8).Item(cont), ClsCampione).descr
                Else
                    descr = CType(Prog.calcoli(8).Item(cont), ClsRap).descr
                End If
                node = New TreeNode(descr)
                node.Name = "ndDnTwSol"
                node.Tag = cont
                TvwEcho.Nodes(0).Nodes(7).Nodes.Add(node)
            Next

            For cont = 1 To Prog.calcoli(7).Count
                If Prog.TipoCalc = 2 Then
                    descr = CType(Prog.calcoli(7).Item(cont), ClsCampione).descr
                Else
                    descr = CType(Prog.calcoli(7).Item(cont), ClsRap).descr
                End If
                node = New TreeNode(descr)
                node.Name = "ndLnwInt"
                node.Tag = cont
                TvwEcho.Nodes(0).Nodes(8).Nodes.Add(node)
            Next
        End If

        If Prog.Bclass = 0 Then
            For cont = 1 To Prog.calcoli(9).Count
                If Prog.TipoCalc = 2 Then
                    descr = CType(Prog.calcoli(9).Item(cont), ClsCampione).descr
                Else
                    descr = CType(Prog.calcoli(9).Item(cont), ClsRap).descr
                End If
                node = New TreeNode(descr)
                node.Name = "ndT60"
                node.Tag = cont
                If Prog.DestUso = 2 Then
                    TvwEcho.Nodes(0).Nodes(9).Nodes.Add(node)
                Else
                    TvwEcho.Nodes(0).Nodes(6).Nodes.Add(node)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Prepares for replacing Prog. It offers to save the current project, closes the
    ''' classification form, clears sFile and enables the save and report menus. It returns False
    ''' only when the user cancels.
    ''' </summary>
    Private Function InitClass() As Boolean
        ' An enabled Save item is taken as the sign that a project is loaded; it is enabled here
        ' and in Load, and disabled when no file is opened.
        If SaveToolStripMenuItem.Enabled = True Then
            Dim result As DialogResult = MessageBox.Show("Salvare il progetto attuale?", "Progetto", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            If result = Windows.Forms.DialogResult.Cancel Then
                Return False
            Else
                If result = Windows.Forms.DialogResult.Yes Then
                    SaveToolStripMenuItem_Click(Nothing, Nothing)
                End If
            End If
        End If

        ' Closing and disposing the classification form means the next project does not reuse the
        ' old instance's state.
        If FrmClassificazione IsNot Nothing Then
            FrmClassificazione.Close()
            FrmClassificazione.Dispose()
        End If

        ' A new project has no path yet, so the next Save asks for one. OpenFile sets sFile again
        ' once a file is chosen.
        sFile = ""

        SaveAsToolStripMenuItem.Enabled = True
        SaveToolStripMenuItem.Enabled = True
        RelazioneToolStripMenuItem.Enabled = True
        Return True
    End Function

    ''' <summary>
    ''' Shows the classification form again, but only when a project is loaded.
    ''' </summary>
    Private Sub TornaAProgettoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Prog Is Nothing Then Exit Sub
        PulisciForm()
        FrmClassificazione.Show()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        frmAbout.ShowDialog()
    End Sub

    Private Sub ManualeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ManualeToolStripMenuItem.Click
        ' The manuals are looked up in a folder beside the executable and opened with xdg-open.
        ' The path is wrapped in quotes so that spaces survive.
        Dim path As String = My.Application.Info.DirectoryPath + "/MANUALE/ManualeEcho8.pdf"
        Process.Start("xdg-open", """" & path & """")
    End Sub

    Private Sub MetodiStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MetodiStripMenuItem2.Click
        Dim path As String = My.Application.Info.DirectoryPath + "/MANUALE/MetodiCalcoloEcho71.pdf"
        Process.Start("xdg-open", """" & path & """")
    End Sub

    Private Sub ImportaDaVersioniPrecedentiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FrmImporta.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same steps as ModificaPercorsoArchivioToolStripMenuItem_Click: a save dialog picks the
    ''' database location, and OverwritePrompt is off so an existing file can be chosen without a
    ''' prompt.
    ''' </summary>
    Private Sub SelezionaDatabaseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim SaveFileDialog As New SaveFileDialog
        SaveFileDialog.InitialDirectory = ZenvozoIO.percorsoDb
        SaveFileDialog.FileName = "zenvozoU.db"
        SaveFileDialog.Filter = "File zenvozo|zenvozoU.db"
        SaveFileDialog.Title = "Selezionare il percorso del database"
        SaveFileDialog.OverwritePrompt = False

        If SaveFileDialog.ShowDialog(Me) = DialogResult.OK Then
            'assegno a percorsoDb il path scelto
            ZenvozoIO.SpostaDb(SaveFileDialog.FileName)
            MessageBox.Show("Selezionato il percorso '" & ZenvozoIO.percorsoDb & "'")
            Dim attiv As Integer = ZenvozoAttiv.VerifAttiv()
            AvviaSoftware(attiv)
        End If
    End Sub

    ''' <summary>
    ''' CreaDocClass builds the report before the form is shown. The argument selects the variant: 0
    ''' summary, 1 with calculation or measurement detail, 2 with stratigraphies.
    ''' </summary>
    Private Sub SinteticaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SinteticaToolStripMenuItem.Click
        FrmRTFrep.CreaDocClass(0)
        FrmRTFrep.ShowDialog()
    End Sub

    Private Sub ConDettaglioCalcoliToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConDettaglioCalcoliToolStripMenuItem.Click
        FrmRTFrep.CreaDocClass(1)
        FrmRTFrep.ShowDialog()
    End Sub

    Private Sub ConDettaglioStratigrafieToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConDettaglioStratigrafieToolStripMenuItem.Click
        FrmRTFrep.CreaDocClass(2)
        FrmRTFrep.ShowDialog()
    End Sub

    ''' <summary>
    ''' Hides the splash screen and shows the menus kept hidden in the designer. When the command
    ''' line names a project file, it loads it the same way OpenFile does.
    ''' </summary>
    Private Sub FrmMainEcho_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If FrmSplashEcho IsNot Nothing Then FrmSplashEcho.Hide()
        ' The menus of the jobs that the designer hides (calculations on single elements, import,
        ' archive path, methods manual) are shown here.
        RapMenu.Visible = True
        ImportaDaDatabaseEsterniToolStripMenuItem.Visible = True
        ModificaPercorsoArchivioToolStripMenuItem.Visible = True
        MetodiStripMenuItem2.Visible = True

        ' Command() returns the raw command line. Trim removes surrounding quotes, so a quoted
        ' path such as "C:\a b\x.eg" becomes C:\a b\x.eg. The ordinal EndsWith is case-sensitive,
        ' so a name ending in .EG is rejected.
        If Command() <> "" Then
            If Command.Trim(""""c).EndsWith(".eg", StringComparison.Ordinal) Then
                PulisciForm()
                sFile = Command.Trim(""""c)

                Dim cnn As New SQLiteConnection
                cnn.ConnectionString = "Data Source=" & sFile & ";"
                cnn.Open()

                Apri(cnn)

                cnn.Close()
                cnn.Dispose()
                If Prog Is Nothing Then Exit Sub
                If Prog.TipoCalc = 2 Then
                    ConDettaglioCalcoliToolStripMenuItem.Text = "Con dettaglio misure"
                    ConDettaglioStratigrafieToolStripMenuItem.Visible = False
                Else
                    ConDettaglioCalcoliToolStripMenuItem.Text = "Con dettaglio calcoli"
                    ConDettaglioStratigrafieToolStripMenuItem.Visible = True
                End If
                ' This path does not go through InitClass, so Save and Save As are enabled here
                ' explicitly.
                SaveAsToolStripMenuItem.Enabled = True
                SaveToolStripMenuItem.Enabled = True
                CaricaAlbero()
            Else
                MessageBox.Show("Formato non riconosciuto")
            End If
        Else
            ' Without a file nothing is loaded, so saving and reports stay off until a project is
            ' created or opened.
            SaveAsToolStripMenuItem.Enabled = False
            SaveToolStripMenuItem.Enabled = False
            RelazioneToolStripMenuItem.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' When empty, the link handler falls back to its fixed download address.
    ''' </summary>
    Private lnk As String = ""

    Private Sub LnkAggiorn_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        If lnk = "" Then
            Process.Start("http://www.produttore.example/wp-content/uploads/2015/04/SetupEcho71.zip")
        Else
            Process.Start(lnk)
        End If
    End Sub

    Private Sub ImportaDaDatabaseEsterniToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportaDaDatabaseEsterniToolStripMenuItem.Click
        FrmImporta.ShowDialog()
    End Sub

    Private Sub ModificaPercorsoArchivioToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModificaPercorsoArchivioToolStripMenuItem.Click
        Dim SaveFileDialog As New SaveFileDialog
        SaveFileDialog.InitialDirectory = ZenvozoIO.percorsoDb
        SaveFileDialog.FileName = "zenvozoU.db"
        SaveFileDialog.Filter = "File zenvozo|zenvozoU.db"
        SaveFileDialog.Title = "Selezionare il percorso del database"
        SaveFileDialog.OverwritePrompt = False

        If SaveFileDialog.ShowDialog(Me) = DialogResult.OK Then
            'assegno a percorsoDb il path scelto
            ZenvozoIO.SpostaDb(SaveFileDialog.FileName)
            MessageBox.Show("Selezionato il percorso '" & ZenvozoIO.percorsoDb & "'")
            Dim attiv As Integer = ZenvozoAttiv.VerifAttiv()
            AvviaSoftware(attiv)
        End If
    End Sub

    ''' <summary>
    ''' For a 1200x800 window with a 250-wide left panel, a 24-high menu and a 40-high bottom panel,
    ''' the result is 950x736. When the left panel is hidden the width stays 1200.
    ''' </summary>
    Public Function MisuraInt() As Size
        'restituisce l'area utile per visualizzare un form interno in MDI
        Dim area As Size

        If pnlLeft.Visible Then
            area.Width = Me.Width - pnlLeft.Width
        Else
            area.Width = Me.Width
        End If
        area.Height = Me.Height - MenuStrip.Height - pnlZenvozo.Height

        Return area
    End Function

    ''' <summary>
    ''' Dispatches on the clicked node's Name. The category nodes created in CaricaAlbero carry no
    ''' Tag, and CInt(Nothing) is 0, so clicking them opens FrmRap for the whole group. A positive
    ''' Tag opens the item at that list position: FrmCampione in TipoCalc 2, otherwise the form for
    ''' that element. TipoRap always equals the Prog.calcoli list index the node shows.
    ''' </summary>
    Private Sub TvwEcho_NodeMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles TvwEcho.NodeMouseClick
        If Prog Is Nothing Then Exit Sub

        PulisciForm()

        Select Case e.Node.Name
            Case "ndProg"
                FrmProg.Show()
            Case "ndD2mn"
                If CInt(e.Node.Tag) = 0 Then
                    FrmRap.TipoRap = 1
                    FrmRap.Show()
                Else
                    If Prog.TipoCalc = 2 Then
                        With FrmCampione
                            .TipoRap = 1
                            .ID = e.Node.Tag
                            .Show()
                        End With
                    Else
                        With FrmFacciata
                            .ID = e.Node.Tag
                            .Show()
                        End With
                    End If
                End If
            Case "ndRwPar"
                If CInt(e.Node.Tag) = 0 Then
                    FrmRap.TipoRap = 2
                    FrmRap.Show()
                Else
                    If Prog.TipoCalc = 2 Then
                        With FrmCampione
                            .TipoRap = 2
                            .ID = e.Node.Tag
                            .Show()
                        End With
                    Else
                        With FrmDivInt
                            .ID = e.Node.Tag
                            .TipoRap = 2
                            .Show()
                        End With
                    End If
                End If
            Case "ndRwSol"
                If CInt(e.Node.Tag) = 0 Then
                    FrmRap.TipoRap = 0
                    FrmRap.Show()
                Else
                    If Prog.TipoCalc = 2 Then
                        With FrmCampione
                            .TipoRap = 0
                            .ID = e.Node.Tag
                            .Show()
                        End With
                    Else
                        With FrmDivInt
                            .ID = e.Node.Tag
                            .TipoRap = 0
                            .Show()
                        End With
                    End If
                End If
            Case "ndLnw"
                If CInt(e.Node.Tag) = 0 Then
                    FrmRap.TipoRap = 3
                    FrmRap.Show()
                Else
                    If Prog.TipoCalc = 2 Then
                        With FrmCampione
                            .TipoRap = 3
                            .ID = e.Node.Tag
                            .Show()
                        End With
                    Else
                        With FrmCalpestio
                            .ID = e.Node.Tag
                            .TipoRap = 3
                            .Show()
                        End With
                    End If
                End If
            Case "ndLc"
                If CInt(e.Node.Tag) = 0 Then
                    FrmRap.TipoRap = 4
                    FrmRap.Show()
                Else
                    If Prog.TipoCalc = 2 Then
                        With FrmCampione
                            .TipoRap = 4
                            .ID = e.Node.Tag
                            .Show()
                        End With
                    Else
                        With FrmImpianto
                            .TipoRap = 4
                            .ID = e.Node.Tag
                            .Show()
                        End With
                    End If
                End If
            Case "ndLd"
                If CInt(e.Node.Tag) = 0 Then
                    FrmRap.TipoRap = 5
                    FrmRap.Show()
                Else
                    If Prog.TipoCalc = 2 Then
                        With FrmCampione
                            .TipoRap = 5
                            .ID = e.Node.Tag
                            .Show()
                        End With
                    Else
                        With FrmImpianto
                            .TipoRap = 5
                            .ID = e.Node.Tag
                            .Show()
                        End With
                    End If
                End If
            Case "ndDnTwPar"
                If CInt(e.Node.Tag) = 0 Then
                    FrmRap.TipoRap = 6
                    FrmRap.Show()
                Else
                    If Prog.TipoCalc = 2 Then
                        With FrmCampione
                            .TipoRap = 6
                            .ID = e.Node.Tag
                            .Show()
                        End With
                    Else
                        With FrmDivInt
                            .ID = e.Node.Tag
                            .TipoRap = 6
                            .Show()
                        End With
                    End If
                End If
            Case "ndDnTwSol"
                If CInt(e.Node.Tag) = 0 Then
                    FrmRap.TipoRap = 8
                    FrmRap.Show()
                Else
                    If Prog.TipoCalc = 2 Then
                        With FrmCampione
                            .TipoRap = 8
                            .ID = e.Node.Tag
                            .Show()
                        End With
                    Else
                        With FrmDivInt
                            .ID = e.Node.Tag
                            .TipoRap = 8
                            .Show()
                        End With
                    End If
                End If
            Case "ndLnwInt"
                If CInt(e.Node.Tag) = 0 Then
                    FrmRap.TipoRap = 7
                    FrmRap.Show()
                Else
                    If Prog.TipoCalc = 2 Then
                        With FrmCampione
                            .TipoRap = 7
                            .ID = e.Node.Tag
                            .Show()
                        End With
                    Else
                        With FrmCalpestio
                            .ID = e.Node.Tag
                            .TipoRap = 7
                            .Show()
                        End With
                    End If
                End If
            ' T60 items have no testing-mode branch; FrmAssorb is always used.
            Case "ndT60"
                If CInt(e.Node.Tag) = 0 Then
                    FrmRap.TipoRap = 9
                    FrmRap.Show()
                Else
                    With FrmAssorb
                        .ID = e.Node.Tag
                        .Show()
                    End With
                End If
            Case "ndClass"
                FrmClassificazione.Show()
            ' The node's Tag selects the report variant passed to CreaDocClass; a negative Tag
            ' does nothing.
            Case "ndRel"
                If CInt(e.Node.Tag) >= 0 Then
                    FrmRTFrep.CreaDocClass(e.Node.Tag)
                    FrmRTFrep.Show()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Opens the archive of sound-absorbing materials as a maximised MDI child sized by MisuraInt.
    ''' </summary>
    Private Sub ArchivioMaterialeFonoassorbentiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArchivioMaterialeFonoassorbentiToolStripMenuItem.Click
        PulisciForm()
        With frmAssUte
            .MdiParent = Me
            .Size = MisuraInt()
            .ControlBox = False
            .WindowState = FormWindowState.Maximized
            .Show()
        End With
    End Sub

    Private Sub TvwEcho_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TvwEcho.AfterSelect

    End Sub

    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click

    End Sub
End Class
