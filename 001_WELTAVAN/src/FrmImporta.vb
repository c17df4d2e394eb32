' Lets the user open an outside database file, list one category of its records in grdImp, tick
' the ones wanted and copy them into the user's own SQLite database. BtnDB_Click opens the file on
' one of two connections and stores the chosen filter in tipoDb, where 2 means SQLite and 1 or 3
' mean OLE DB. Choosing an entry in cboImporta runs the matching Carica loader. Each loader
' refills the grid with one row per record: the record key in the row header, a ticked box in
' column 0, a category in column 1 and a description in column 2. BtnImporta_Click passes tipoDb
' to the matching Importa routine, which opens each ticked record in full from the source
' connection and saves it through connUte under new keys counted up from the target table's
' current maximum.
Imports System.Data.OleDb
Imports System.Data.SQLite
Imports it.zenvozo.base
Public Class FrmImporta
    ''' <summary>
    ''' Path of the chosen source file, set by BtnDB_Click; it is empty when the file dialog is
    ''' cancelled.
    ''' </summary>
    Dim fName As String
    ''' <summary>
    ''' OLE DB connection used when tipoDb is 1 or 3. BtnDB_Click closes it and opens it again with
    ''' a new connection string each time a file is picked.
    ''' </summary>
    Dim connImpMdb As New OleDbConnection
    ''' <summary>
    ''' SQLite connection used when tipoDb is 2, reopened by BtnDB_Click in the same way.
    ''' </summary>
    Dim connImpSql As New SQLiteConnection
    ''' <summary>
    ''' The FilterIndex of the last file dialog (1 to 3). It stays 0 until a file is opened, and
    ''' every loader and import switch branches on it.
    ''' </summary>
    Dim tipoDb As Byte
    Public Sub New()
        InitializeComponent()
        ZenvozoForm.ColForm(Me, My.Resources.dalsanix, ApplCol)
        ' The selection label stays red until a category has been loaded;
        ' CboImporta_SelectedIndexChanged turns it black.
        LblSel.ForeColor = Color.Red
    End Sub

    ''' <summary>
    ''' Lists the source file's pareti records in grdImp. The query sorts by ID first and falls back
    ''' to IDpar.
    ''' </summary>
    Private Sub CaricaParMdb()
        Dim cmdImpMdb As New OleDbCommand("", connImpMdb)
        cmdImpMdb.CommandText = "SELECT * FROM pareti ORDER BY ID"
        Dim lettore As OleDb.OleDbDataReader
        Try
            lettore = cmdImpMdb.ExecuteReader
        Catch ex As Exception
            ' When the error message contains this text, the table is taken to be absent: the user
            ' gets a notice and the grid stays empty. Any other error leads to the retry sorted by
            ' IDpar.
            If ex.Message Like "*non è in grado di trovare*" Then
                MessageBox.Show("Nessun elemento importabile")
                Exit Sub
            End If
            Try
                ' Some schemas key pareti by IDpar instead of ID. If both queries fail, the grid
                ' stays empty.
                cmdImpMdb.CommandText = "SELECT * FROM pareti ORDER BY IDpar"
                lettore = cmdImpMdb.ExecuteReader
            Catch
                Exit Sub
            End Try
        End Try
        ' The grid was just cleared, so x always equals the index of the row that Add() has just
        ' appended.
        Dim x As Integer = 0
        With grdImp.Rows
            .Clear()
            While lettore.Read
                .Add()
                With .Item(x)
                    Try
                        ' The reader throws on an unknown column name, which sends schemas without
                        ' ID to the IDpar column. ImportaPar later reads this header value back as
                        ' the key of the record to open.
                        .HeaderCell.Value = lettore("ID").ToString
                    Catch ex As Exception
                        .HeaderCell.Value = lettore("IDpar").ToString
                    End Try
                    .Cells(0).Value = True
                    Try
                        ' Maps the stored category code to the label shown in column 1. Each label
                        ' covers both a U and an A code; for example, "APU" and "APA" both show
                        ' "Controparete". ImportaPar turns the label back into a U code and adds
                        ' the A again only for records that carry an azienda.
                        Select Case lettore("cat").ToString
                            Case "TPU", "TPA"   'Trasparente
                                .Cells(1).Value = "Parete"
                            Case "TSU", "TSA"
                                .Cells(1).Value = "Solaio"
                            Case "APU", "APA"
                                .Cells(1).Value = "Controparete"
                            Case "AMU", "AMA"  'Assorbente massetto galleggiante
                                .Cells(1).Value = "Massetto galleggiante"
                            Case "ASU"  'Assorbente
                                .Cells(1).Value = "Controsoffitto"
                            Case "SU"
                                .Cells(1).Value = "Serramento"
                            Case "PU"
                                .Cells(1).Value = "Piccolo elemento"
                            ' An unknown code falls back on the orient column. For example, orient
                            ' 90 gives "Parete", while 0 or a negative value gives "Solaio".
                            Case Else
                                If CInt(lettore("orient")) > 0 Then
                                    .Cells(1).Value = "Parete"
                                Else
                                    .Cells(1).Value = "Solaio"
                                End If
                        End Select
                    Catch ex As Exception
                        Try
                            If CInt(lettore("orient")) > 0 Then
                                .Cells(1).Value = "Parete"
                            Else
                                .Cells(1).Value = "Solaio"
                            End If
                        Catch ex2 As Exception
                            .Cells(1).Value = "Parete"
                        End Try
                    End Try
                    ' The description comes from titolo when that column exists, otherwise from
                    ' descr.
                    Try
                        .Cells(2).Value = lettore("titolo")
                    Catch
                        .Cells(2).Value = lettore("descr")
                    End Try
                End With
                x += 1
            End While
        End With
        lettore.Close()
    End Sub
    ''' <summary>
    ''' Lists the materiali records keyed by ind. Column 1 holds the raw cat code, which ImportaMat
    ''' copies into the material before opening it.
    ''' </summary>
    Private Sub CaricaMatMdb()
        Dim cmdImpMdb As New OleDbCommand("", connImpMdb)
        cmdImpMdb.CommandText = "SELECT * FROM materiali ORDER BY ind"
        Try
            Dim lettore As OleDb.OleDbDataReader = cmdImpMdb.ExecuteReader
            Dim x As Integer = 0
            With grdImp.Rows
                .Clear()
                While lettore.Read
                    .Add()
                    With .Item(x)
                        .HeaderCell.Value = lettore("ind").ToString
                        .Cells(0).Value = True
                        .Cells(1).Value = lettore("cat").ToString
                        .Cells(2).Value = lettore("nome")
                    End With
                    x += 1
                End While
            End With
            lettore.Close()
        Catch ex As Exception
            MessageBox.Show("Nessun elemento importabile")
            grdImp.Rows.Clear()
        End Try

    End Sub
    ''' <summary>
    ''' Lists the alpha records without a category, since column 1 is hidden for this entry. The
    ''' query tries ID as the key and, on any error, nr.
    ''' </summary>
    Private Sub CaricaMatAssMdb()
        Dim cmdImpMdb As New OleDbCommand("", connImpMdb)
        Dim lettore As OleDbDataReader
        Try
            cmdImpMdb.CommandText = "SELECT * FROM alpha ORDER BY ID"
            lettore = cmdImpMdb.ExecuteReader
            Dim x As Integer = 0
            With grdImp.Rows
                .Clear()
                While lettore.Read
                    .Add()
                    With .Item(x)
                        .HeaderCell.Value = lettore("ID").ToString
                        .Cells(0).Value = True
                        .Cells(2).Value = lettore("descr")
                    End With
                    x += 1
                End While
            End With
            lettore.Close()
        Catch ex As Exception
            ' The retry clears the grid again, so rows added before the first attempt failed do
            ' not remain.
            Try
                cmdImpMdb.CommandText = "SELECT * FROM alpha ORDER BY nr"
                lettore = cmdImpMdb.ExecuteReader
                Dim x As Integer = 0
                With grdImp.Rows
                    .Clear()
                    While lettore.Read
                        .Add()
                        With .Item(x)
                            .HeaderCell.Value = lettore("nr").ToString
                            .Cells(0).Value = True
                            .Cells(2).Value = lettore("descr")
                        End With
                        x += 1
                    End While
                End With
                lettore.Close()
            Catch
                ' A notice is shown only when both key columns fail.
                MessageBox.Show("Nessun elemento importabile")
            End Try
        End Try

    End Sub

    ''' <summary>
    ''' SQLite counterpart of CaricaParMdb, always keyed by IDpar. Only the U codes are listed, so
    ''' an A code such as "TPA" goes to the orient fallback here.
    ''' </summary>
    Private Sub CaricaParSql()
        Dim cmdImpSql As New SQLiteCommand("", connImpSql)
        Dim lettore As SQLiteDataReader
        With grdImp.Rows
            .Clear()
            cmdImpSql.CommandText = "SELECT * FROM pareti ORDER BY IDPar"
            lettore = cmdImpSql.ExecuteReader
            Dim x As Integer = 0
            While lettore.Read
                .Add()
                With .Item(x)
                    .HeaderCell.Value = lettore("IDpar").ToString
                    .Cells(0).Value = True
                    Try
                        Select Case lettore("cat").ToString
                            Case "TPU"   'Trasparente
                                .Cells(1).Value = "Parete"
                            Case "TSU"
                                .Cells(1).Value = "Solaio"
                            Case "APU"
                                .Cells(1).Value = "Controparete"
                            Case "AMU"  'Assorbente massetto galleggiante
                                .Cells(1).Value = "Massetto galleggiante"
                            Case "ASU"  'Assorbente
                                .Cells(1).Value = "Controsoffitto"
                            Case "SU"
                                .Cells(1).Value = "Serramento"
                            Case "PU"
                                .Cells(1).Value = "Piccolo elemento"
                            Case Else
                                If CInt(lettore("orient")) > 0 Then
                                    .Cells(1).Value = "Parete"
                                Else
                                    .Cells(1).Value = "Solaio"
                                End If
                        End Select
                    Catch ex As Exception
                        Try
                            If CInt(lettore("orient")) > 0 Then
                                .Cells(1).Value = "Parete"
                            Else
                                .Cells(1).Value = "Solaio"
                            End If
                        Catch ex2 As Exception
                            .Cells(1).Value = "Parete"
                        End Try
                    End Try

                    ' The same titolo/descr fallback as in the OLE DB loader.
                    Try
                        .Cells(2).Value = lettore("titolo")
                    Catch
                        .Cells(2).Value = lettore("descr")
                    End Try
                End With
                x += 1
            End While
            lettore.Close()
        End With
    End Sub
    ''' <summary>
    ''' Lists materiali from a SQLite source, keyed by ID, with the raw cat code in column 1 for
    ''' ImportaMat.
    ''' </summary>
    Private Sub CaricaMatSql()
        Dim cmdImpSql As New SQLiteCommand("", connImpSql)
        Dim lettore As SQLiteDataReader
        With grdImp.Rows
            .Clear()
            cmdImpSql.CommandText = "SELECT * FROM materiali ORDER BY ID"
            Try
                lettore = cmdImpSql.ExecuteReader
            Catch ex As Exception
                ' This text is SQLite's message for a missing table. In that case CreaTabMateriali
                ' is called on the source connection before the same query is retried; if the
                ' retry fails, the load ends with the grid still empty.
                If ex.Message Like "*no such table*" Then
                    ZenvozoIO.CreaTabMateriali(connImpSql)
                End If
                Try
                    lettore = cmdImpSql.ExecuteReader
                Catch
                    Exit Sub
                End Try
            End Try
            Dim x As Integer = 0
            While lettore.Read
                .Add()
                With .Item(x)
                    .HeaderCell.Value = lettore("ID").ToString
                    .Cells(0).Value = True
                    .Cells(1).Value = lettore("cat").ToString
                    .Cells(2).Value = lettore("descr")
                End With
                x += 1
            End While
            lettore.Close()
        End With
    End Sub
    ''' <summary>
    ''' Lists alpha from a SQLite source, keyed by nr with no category. There is no error handling
    ''' here, so a failing query raises its exception to the caller.
    ''' </summary>
    Private Sub CaricaMatAssSql()
        Dim cmdImpSql As New SQLiteCommand("", connImpSql)
        Dim lettore As SQLiteDataReader
        With grdImp.Rows
            .Clear()
            cmdImpSql.CommandText = "SELECT * FROM alpha ORDER BY nr"
            lettore = cmdImpSql.ExecuteReader
            Dim x As Integer = 0
            While lettore.Read
                .Add()
                With .Item(x)
                    .HeaderCell.Value = lettore("nr").ToString
                    .Cells(0).Value = True
                    .Cells(2).Value = lettore("descr")
                End With
                x += 1
            End While
            lettore.Close()
        End With
    End Sub
    ''' <summary>
    ''' Lists divisori by ID. Any error shows the notice and leaves the grid empty.
    ''' </summary>
    Private Sub CaricaDivMdb()
        Dim cmdImpMdb As New OleDbCommand("", connImpMdb)
        cmdImpMdb.CommandText = "SELECT * FROM divisori ORDER BY ID"
        Try
            Dim lettore As OleDb.OleDbDataReader = cmdImpMdb.ExecuteReader
            Dim x As Integer = 0
            With grdImp.Rows
                .Clear()
                While lettore.Read
                    .Add()
                    With .Item(x)
                        .HeaderCell.Value = lettore("ID").ToString
                        .Cells(0).Value = True
                        .Cells(2).Value = lettore("descr")
                    End With
                    x += 1
                End While
            End With
            lettore.Close()
        Catch ex As Exception
            MessageBox.Show("Nessun elemento importabile")
            grdImp.Rows.Clear()
        End Try
    End Sub
    ''' <summary>
    ''' SQLite counterpart of CaricaDivMdb. A failing query is not caught here.
    ''' </summary>
    Private Sub CaricaDivSql()
        Dim cmdImpSql As New SQLiteCommand("", connImpSql)
        cmdImpSql.CommandText = "SELECT * FROM divisori ORDER BY ID"
        Dim lettore As SQLiteDataReader = cmdImpSql.ExecuteReader
        Dim x As Integer = 0
        With grdImp.Rows
            .Clear()
            While lettore.Read
                .Add()
                With .Item(x)
                    .HeaderCell.Value = lettore("ID").ToString
                    .Cells(0).Value = True
                    .Cells(2).Value = lettore("descr")
                End With
                x += 1
            End While
            lettore.Close()
        End With

    End Sub
    ''' <summary>
    ''' Lists calpestio by ID. Any error shows the notice and leaves the grid empty.
    ''' </summary>
    Private Sub CaricaCalpMdb()
        Dim cmdImpMdb As New OleDbCommand("", connImpMdb)
        cmdImpMdb.CommandText = "SELECT * FROM calpestio ORDER BY ID"
        Try
            Dim lettore As OleDb.OleDbDataReader = cmdImpMdb.ExecuteReader
            Dim x As Integer = 0
            With grdImp.Rows
                .Clear()
                While lettore.Read
                    .Add()
                    With .Item(x)
                        .HeaderCell.Value = lettore("ID").ToString
                        .Cells(0).Value = True
                        .Cells(2).Value = lettore("descr")
                    End With
                    x += 1
                End While
            End With
            lettore.Close()
        Catch ex As Exception
            MessageBox.Show("Nessun elemento importabile")
            grdImp.Rows.Clear()
        End Try
    End Sub
    ''' <summary>
    ''' SQLite counterpart of CaricaCalpMdb, without error handling.
    ''' </summary>
    Private Sub CaricaCalpSql()
        Dim cmdImpSql As New SQLiteCommand("", connImpSql)
        cmdImpSql.CommandText = "SELECT * FROM calpestio ORDER BY ID"
        Dim lettore As SQLiteDataReader = cmdImpSql.ExecuteReader
        Dim x As Integer = 0
        With grdImp.Rows
            .Clear()
            While lettore.Read
                .Add()
                With .Item(x)
                    .HeaderCell.Value = lettore("ID").ToString
                    .Cells(0).Value = True
                    .Cells(2).Value = lettore("descr")
                End With
                x += 1
            End While
            lettore.Close()
        End With
    End Sub
    ''' <summary>
    ''' Lists assorb by ID. Any error shows the notice and leaves the grid empty.
    ''' </summary>
    Private Sub CaricaAssMdb()
        Dim cmdImpMdb As New OleDbCommand("", connImpMdb)
        cmdImpMdb.CommandText = "SELECT * FROM assorb ORDER BY ID"
        Try
            Dim lettore As OleDb.OleDbDataReader = cmdImpMdb.ExecuteReader
            Dim x As Integer = 0
            With grdImp.Rows
                .Clear()
                While lettore.Read
                    .Add()
                    With .Item(x)
                        .HeaderCell.Value = lettore("ID").ToString
                        .Cells(0).Value = True
                        .Cells(2).Value = lettore("descr")
                    End With
                    x += 1
                End While
            End With
            lettore.Close()
        Catch ex As Exception
            MessageBox.Show("Nessun elemento importabile")
            grdImp.Rows.Clear()
        End Try
    End Sub
    ''' <summary>
    ''' SQLite counterpart of CaricaAssMdb, without error handling.
    ''' </summary>
    Private Sub CaricaAssSql()
        Dim cmdImpSql As New SQLiteCommand("", connImpSql)
        cmdImpSql.CommandText = "SELECT * FROM assorb ORDER BY ID"
        Dim lettore As SQLiteDataReader = cmdImpSql.ExecuteReader
        Dim x As Integer = 0
        With grdImp.Rows
            .Clear()
            While lettore.Read
                .Add()
                With .Item(x)
                    .HeaderCell.Value = lettore("ID").ToString
                    .Cells(0).Value = True
                    .Cells(2).Value = lettore("descr")
                End With
                x += 1
            End While
            lettore.Close()
        End With

    End Sub
    ''' <summary>
    ''' Lists facciate by ID. Any error shows the notice and leaves the grid empty.
    ''' </summary>
    Private Sub CaricaFaccMdb()
        Dim cmdImpMdb As New OleDbCommand("", connImpMdb)
        cmdImpMdb.CommandText = "SELECT * FROM facciate ORDER BY ID"
        Try
            Dim lettore As OleDb.OleDbDataReader = cmdImpMdb.ExecuteReader
            Dim x As Integer = 0
            With grdImp.Rows
                .Clear()
                While lettore.Read
                    .Add()
                    With .Item(x)
                        .HeaderCell.Value = lettore("ID").ToString
                        .Cells(0).Value = True
                        .Cells(2).Value = lettore("descr")
                    End With
                    x += 1
                End While
            End With
            lettore.Close()
        Catch ex As Exception
            MessageBox.Show("Nessun elemento importabile")
            grdImp.Rows.Clear()
        End Try
    End Sub
    ''' <summary>
    ''' SQLite counterpart of CaricaFaccMdb, without error handling.
    ''' </summary>
    Private Sub CaricaFaccSql()
        Dim cmdImpSql As New SQLiteCommand("", connImpSql)
        cmdImpSql.CommandText = "SELECT * FROM facciate ORDER BY ID"
        Dim lettore As SQLiteDataReader = cmdImpSql.ExecuteReader
        Dim x As Integer = 0
        With grdImp.Rows
            .Clear()
            While lettore.Read
                .Add()
                With .Item(x)
                    .HeaderCell.Value = lettore("ID").ToString
                    .Cells(0).Value = True
                    .Cells(2).Value = lettore("descr")
                End With
                x += 1
            End While
            lettore.Close()
        End With

    End Sub
    Private Sub CboImporta_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboImporta.SelectedIndexChanged
        ' BtnDB_Click sets the index to -1 when a new file is opened, which raises this event; the
        ' early exit keeps that reset from loading anything.
        If cboImporta.SelectedIndex < 0 Then Exit Sub
        ' The previous list goes first, so a loader that finds nothing leaves the grid empty.
        grdImp.Rows.Clear()
        ' Column 1 carries a category only for pareti (0) and materiali (1), so it is hidden for
        ' the other entries.
        If cboImporta.SelectedIndex < 2 Then
            grdImp.Columns(1).Visible = True
        Else
            grdImp.Columns(1).Visible = False
        End If
        Select Case cboImporta.SelectedIndex
            Case 0
                ' For the first three entries, any tipoDb other than 2 (including 1 and 3) uses
                ' the OLE DB loader.
                Select Case tipoDb
                    Case Is = 2
                        CaricaParSql()
                    Case Else
                        CaricaParMdb()
                End Select
            Case 1
                Select Case tipoDb
                    Case Is = 2
                        CaricaMatSql()
                    Case Else
                        CaricaMatMdb()
                End Select
            Case 2
                Select Case tipoDb
                    Case Is = 2
                        CaricaMatAssSql()
                    Case Else
                        CaricaMatAssMdb()
                End Select
            ' For entries 3 to 6, only tipoDb 1 or 2 loads data. A value of 3 shows a notice, and
            ' 0 does nothing, so the grid stays empty in both cases.
            Case 3
                Select Case tipoDb
                    Case Is = 2
                        CaricaFaccSql()
                    Case Is = 1
                        CaricaFaccMdb()
                    Case Is = 3
                        MessageBox.Show("Nessun dato da importare")
                End Select
            Case 4
                Select Case tipoDb
                    Case Is = 2
                        CaricaDivSql()
                    Case Is = 1
                        CaricaDivMdb()
                    Case Is = 3
                        MessageBox.Show("Nessun dato da importare")
                End Select
            Case 5
                Select Case tipoDb
                    Case Is = 2
                        CaricaCalpSql()
                    Case Is = 1
                        CaricaCalpMdb()
                    Case Is = 3
                        MessageBox.Show("Nessun dato da importare")
                End Select
            Case 6
                Select Case tipoDb
                    Case Is = 2
                        CaricaAssSql()
                    Case Is = 1
                        CaricaAssMdb()
                    Case Is = 3
                        MessageBox.Show("Nessun dato da importare")
                End Select
        End Select
        ' Import is enabled even when the loader found no rows. The Importa loops then simply run
        ' zero times.
        btnImporta.Enabled = True
        LblSel.ForeColor = Color.Black
    End Sub

    Private Sub GrdImp_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdImp.CellClick
        ' Only clicks on the check box column toggle the tick; RowIndex -1 (the column header) is
        ' ignored.
        If e.ColumnIndex = 0 AndAlso e.RowIndex >= 0 Then
            ' The value is flipped by hand. CBool of an unset cell gives False, so the first click
            ' on such a cell ticks it.
            grdImp.Rows(e.RowIndex).Cells(0).Value = Not CBool(grdImp.Rows(e.RowIndex).Cells(0).Value)
            ' Ticking a row enables Import, but unticking never disables it; only BtnDesel_Click
            ' and a finished import do that.
            If CBool(grdImp.Rows(e.RowIndex).Cells(0).Value) Then
                btnImporta.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only closes the form; the import connections are left as they are.
    ''' </summary>
    Private Sub BtnAnnulla_Click(sender As Object, e As EventArgs) Handles btnAnnulla.Click
        Close()
    End Sub

    Private Sub BtnImporta_Click(sender As Object, e As EventArgs) Handles btnImporta.Click
        ' Same index-to-category mapping as the loader switch in CboImporta_SelectedIndexChanged.
        ' Import and the category list stay off while the loop runs, as it lets other clicks in.
        btnImporta.Enabled = False
        cboImporta.Enabled = False
        Try
            Select Case cboImporta.SelectedIndex
                Case 0
                    ImportaPar(tipoDb)
                Case 1
                    ImportaMat(tipoDb)
                Case 2
                    ImportaMatAss(tipoDb)
                Case 3
                    ImportaFacc(tipoDb)
                Case 4
                    ImportaDiv(tipoDb)
                Case 5
                    ImportaCalp(tipoDb)
                Case 6
                    ImportaAss(tipoDb)
            End Select
        Finally
            cboImporta.Enabled = True
        End Try
        ' The confirmation appears only when the Importa routine returns normally. An exception
        ' skips it, but the Finally block has already re-enabled the category list.
        MessageBox.Show("Importazione effettuata")
        ' Import stays off until a new category load, a tick or Select All enables it again.
        btnImporta.Enabled = False
    End Sub
    ''' <summary>
    ''' Copies each ticked divisori row from the source into the user's database.
    ''' </summary>
    Private Sub ImportaDiv(tDb As Byte)
        Dim cmdMax As New SQLiteCommand("", ZenvozoIO.connUte)
        cmdMax.CommandText = "SELECT MAX(ID) FROM divisori"
        Dim xx As Integer
        ' New keys start after the target's MAX(ID). On an empty table the scalar is DBNull, the
        ' conversion to Integer throws and xx becomes 0, so the first key is 1. For example, with
        ' MAX(ID) = 12 and three ticked rows, the rows are saved as 13, 14 and 15.
        Try
            xx = cmdMax.ExecuteScalar
        Catch ex As Exception
            xx = 0
        End Try
        ' The bar advances once for every row, ticked or not, so it ends exactly at Maximum.
        prgImporta.Maximum = grdImp.Rows.Count
        prgImporta.Value = 0
        For riga As Integer = 1 To grdImp.Rows.Count
            prgImporta.Value += 1
            If CBool(grdImp.Rows.Item(riga - 1).Cells(0).Value) Then
                xx += 1
                ' The header text written by the loader is converted implicitly to the source key.
                Dim ind As Integer = grdImp.Rows.Item(riga - 1).HeaderCell.Value
                Dim cDiv As ClsDivisorio
                If tDb = 2 Then
                    cDiv = ApriDiv(ind, connImpSql)
                Else
                    cDiv = ApriDivMdb(ind, connImpMdb)
                End If
                ' The key is counted up only for ticked rows, so the new keys stay consecutive
                ' even when rows in between are skipped.
                SalvaDiv(cDiv, ZenvozoIO.connUte, xx, cDiv.Tipo)
            End If
            ' Lets the form repaint the progress bar and handle input between records.
            My.Application.DoEvents()
        Next
    End Sub
    ''' <summary>
    ''' Copies ticked facciate rows. On SQLite, ApriFacc returns the object; on OLE DB, ApriFaccMdb
    ''' fills the new cF passed to it.
    ''' </summary>
    Private Sub ImportaFacc(tDb As Byte)
        Dim cmdMax As New SQLiteCommand("", ZenvozoIO.connUte)
        cmdMax.CommandText = "SELECT MAX(ID) FROM facciate"
        Dim xx As Integer
        Try
            xx = cmdMax.ExecuteScalar
        Catch ex As Exception
            xx = 0
        End Try
        prgImporta.Maximum = grdImp.Rows.Count
        prgImporta.Value = 0
        For riga As Integer = 1 To grdImp.Rows.Count
            prgImporta.Value += 1
            If CBool(grdImp.Rows.Item(riga - 1).Cells(0).Value) Then
                xx += 1
                Dim ind As Integer = grdImp.Rows.Item(riga - 1).HeaderCell.Value
                Dim cF As New ClsFacciata
                If tDb = 2 Then
                    cF = ApriFacc(ind, connImpSql)
                Else
                    ApriFaccMdb(ind, cF, connImpMdb)
                End If
                SalvaFacc(xx, cF, ZenvozoIO.connUte)
            End If
            My.Application.DoEvents()
        Next
    End Sub
    ''' <summary>
    ''' Copies ticked calpestio rows under keys after MAX(ID), with the same split between a
    ''' returned object on SQLite and a filled one on OLE DB.
    ''' </summary>
    Private Sub ImportaCalp(tDb As Byte)
        Dim cmdMax As New SQLiteCommand("", ZenvozoIO.connUte)
        cmdMax.CommandText = "SELECT MAX(ID) FROM calpestio"
        Dim xx As Integer
        Try
            xx = cmdMax.ExecuteScalar
        Catch ex As Exception
            xx = 0
        End Try
        prgImporta.Maximum = grdImp.Rows.Count
        prgImporta.Value = 0
        For riga As Integer = 1 To grdImp.Rows.Count
            prgImporta.Value += 1
            If CBool(grdImp.Rows.Item(riga - 1).Cells(0).Value) Then
                xx += 1
                Dim ind As Integer = grdImp.Rows.Item(riga - 1).HeaderCell.Value
                Dim cC As New ClsCalpestio(0)
                If tDb = 2 Then
                    cC = ApriCalp(ind, connImpSql)
                Else
                    ApriCalpMdb(ind, cC, connImpMdb)
                End If
                SalvaCalp(xx, cC, ZenvozoIO.connUte, 3)
            End If
            My.Application.DoEvents()
        Next
    End Sub
    ''' <summary>
    ''' Copies ticked assorb rows. SQLite returns the object, while OLE DB fills cA.
    ''' </summary>
    Private Sub ImportaAss(tDb As Byte)
        Dim cmdMax As New SQLiteCommand("", ZenvozoIO.connUte)
        cmdMax.CommandText = "SELECT MAX(ID) FROM assorb"
        Dim xx As Integer
        Try
            xx = cmdMax.ExecuteScalar
        Catch ex As Exception
            xx = 0
        End Try
        prgImporta.Maximum = grdImp.Rows.Count
        prgImporta.Value = 0
        For riga As Integer = 1 To grdImp.Rows.Count
            prgImporta.Value += 1
            If CBool(grdImp.Rows.Item(riga - 1).Cells(0).Value) Then
                xx += 1
                Dim ind As Integer = grdImp.Rows.Item(riga - 1).HeaderCell.Value
                Dim cA As New ClsAssorb
                If tDb = 2 Then
                    cA = ApriAssorb(ind, connImpSql)
                Else
                    ApriAssorbMdb(ind, cA, connImpMdb)
                End If
                SalvaAssorb(xx, cA, ZenvozoIO.connUte)
            End If
            My.Application.DoEvents()
        Next
    End Sub
    ''' <summary>
    ''' Copies ticked alpha rows. Here new keys follow MAX(nr), not ID, matching the SQLite loader's
    ''' key.
    ''' </summary>
    Private Sub ImportaMatAss(tDb As Byte)
        Dim cmdMax As New SQLiteCommand("", ZenvozoIO.connUte)
        cmdMax.CommandText = "SELECT MAX(nr) FROM alpha"
        Dim xx As Integer
        Try
            xx = cmdMax.ExecuteScalar
        Catch ex As Exception
            xx = 0
        End Try
        prgImporta.Maximum = grdImp.Rows.Count
        prgImporta.Value = 0
        For riga As Integer = 1 To grdImp.Rows.Count
            prgImporta.Value += 1
            If CBool(grdImp.Rows.Item(riga - 1).Cells(0).Value) Then
                xx += 1
                Dim ind As Integer = grdImp.Rows.Item(riga - 1).HeaderCell.Value
                ' Absorbers of a user's file join the user's group ('UTE', as frmAssUte saves one);
                ' a company file's row names its own company.
                Dim cM As New ClsElemAssorb With {.azienda = "UTE"}
                If tDb = 2 Then
                    ApriMatAss(ind, cM, connImpSql)
                Else
                    ApriMatAssMdb(ind, cM, connImpMdb)
                End If
                ' Both Apri helpers fill the same cM, which starts with azienda already set,
                ' before it is saved under key xx.
                SalvaMatAss(xx, cM, ZenvozoIO.connUte)
            End If
            My.Application.DoEvents()
        Next
    End Sub
    ''' <summary>
    ''' Copies ticked materiali rows under keys after MAX(ID) of the target table.
    ''' </summary>
    Private Sub ImportaMat(tdb As Byte)
        Dim cmdMax As New SQLiteCommand("", ZenvozoIO.connUte)
        cmdMax.CommandText = "SELECT MAX(ID) FROM materiali"
        Dim xx As Integer
        Try
            xx = cmdMax.ExecuteScalar
        Catch ex As Exception
            xx = 0
        End Try
        prgImporta.Maximum = grdImp.Rows.Count
        prgImporta.Value = 0
        For riga As Integer = 1 To grdImp.Rows.Count
            prgImporta.Value += 1
            If CBool(grdImp.Rows.Item(riga - 1).Cells(0).Value) Then
                Dim cM As New ClsMateriale
                ' The category is read from column 1 before opening, so the SQLite lookup gets the
                ' code and the OLE DB helper finds it already set in cM.
                cM.cat = grdImp.Rows.Item(riga - 1).Cells(1).Value.ToString
                If tdb = 2 Then
                    ' The SQLite helper returns a collection, and only its first element replaces
                    ' cM.
                    cM = ZenvozoIO.ApriMateriale(cM.cat, grdImp.Rows.Item(riga - 1).HeaderCell.Value, connImpSql, "", "")(0)
                Else
                    ZenvozoIO.ApriMaterialeMdb(cM, grdImp.Rows.Item(riga - 1).HeaderCell.Value, connImpMdb)
                End If
                ' Unlike the other Importa loops, this one calls DoEvents only for ticked rows.
                xx += 1
                ZenvozoIO.SalvaMateriale(ZenvozoIO.connUte, cM, xx, 0)
                My.Application.DoEvents()
            End If
        Next
    End Sub
    ''' <summary>
    ''' Copies ticked pareti rows under keys after MAX(IDpar). It then offers to copy images for the
    ''' first record that names a file.
    ''' </summary>
    Private Sub ImportaPar(tdb As Byte)
        Dim cmdMax As New SQLiteCommand("", ZenvozoIO.connUte)
        cmdMax.CommandText = "SELECT MAX(IDpar) FROM pareti"
        Dim xx As Integer
        Try
            xx = cmdMax.ExecuteScalar
        Catch ex As Exception
            xx = 0
        End Try
        Dim ind As Integer
        prgImporta.Maximum = grdImp.Rows.Count
        prgImporta.Value = 0
        Dim file As Byte = 0
        Dim filePath As String = ""
        For riga As Integer = 1 To grdImp.Rows.Count
            prgImporta.Value += 1
            If CBool(grdImp.Rows.Item(riga - 1).Cells(0).Value) Then
                ind = grdImp.Rows.Item(riga - 1).HeaderCell.Value
                xx += 1
                Dim cat As String = ""
                Dim p As New ClsParete(Nothing)
                p.cat = ""
                ' Turns the column 1 label back into a U code. For example, "Controparete" becomes
                ' "APU"; any other text is passed on unchanged. Only the OLE DB helper receives
                ' this code.
                Select Case grdImp.Rows.Item(riga - 1).Cells(1).Value.ToString
                    Case "Parete"
                        cat = "TPU"
                    Case "Solaio"
                        cat = "TSU"
                    Case "Controparete"
                        cat = "APU"
                    Case "Massetto galleggiante"
                        cat = "AMU"
                    Case "Controsoffitto"
                        cat = "ASU"
                    Case "Serramento"
                        cat = "SU"
                    Case "Piccolo elemento"
                        cat = "PU"
                    Case Else
                        cat = grdImp.Rows.Item(riga - 1).Cells(1).Value.ToString
                End Select
                If tdb = 2 Then
                    ZenvozoIO.ApriParete(p, ind, connImpSql, "", "pareti", Nothing)
                Else
                    ZenvozoIO.ApriPareteMdb(p, ind, connImpMdb, cat, Nothing)
                End If
                ' A record that carries an azienda gets the A form of four codes; for example,
                ' "TPU" becomes "TPA". The codes "ASU", "SU" and "PU" are left as they are.
                If p.azienda <> "" Then
                    If p.cat = "TPU" Then p.cat = "TPA"
                    If p.cat = "TSU" Then p.cat = "TSA"
                    If p.cat = "AMU" Then p.cat = "AMA"
                    If p.cat = "APU" Then p.cat = "APA"
                End If
                ' Only the first record with a non-empty file is remembered, and its azienda
                ' becomes the folder name passed to ImportaImmagini.
                If p.file <> "" And file = 0 Then
                    file = 1
                    filePath = p.azienda
                End If
                ZenvozoIO.SalvaParete(ZenvozoIO.connUte, p, xx)
                My.Application.DoEvents()
            End If
        Next
        ' The image question is asked once, after all rows have been saved, and only when some
        ' imported record named a file.
        If file = 1 Then
            Dim rst As DialogResult = MessageBox.Show("Ci sono immagini da caricare?", "Importa", MessageBoxButtons.YesNo)
            If rst = Windows.Forms.DialogResult.Yes Then
                ImportaImmagini(filePath)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Copies a user-chosen image folder into a subfolder named after the azienda, under a fixed
    ''' folder in My Documents.
    ''' </summary>
    Private Sub ImportaImmagini(ByVal azienda As String)
        With My.Computer.FileSystem
            ' The parent folder is created first so that the subfolder check and creation below
            ' have a place to work.
            If Not .DirectoryExists(.SpecialDirectories.MyDocuments & "\Software ZENVOZO\WELTAVAN 7") Then
                .CreateDirectory(.SpecialDirectories.MyDocuments & "\Software ZENVOZO\WELTAVAN 7")
            End If
            If .DirectoryExists(.SpecialDirectories.MyDocuments & "\Software ZENVOZO\WELTAVAN 7\" & azienda) Then
                ' An existing subfolder that already holds files needs confirmation. Choosing No
                ' ends the routine without copying.
                If .GetFiles(.SpecialDirectories.MyDocuments & "\Software ZENVOZO\WELTAVAN 7\" & azienda).Count > 0 Then
                    Dim rst As DialogResult = MessageBox.Show("La cartella di destinazione non è vuota, alcuni file potrebberno non essere copiati. Continuare?", "Copia immagini", MessageBoxButtons.YesNo)
                    If rst = Windows.Forms.DialogResult.No Then Exit Sub
                End If
            Else
                .CreateDirectory(.SpecialDirectories.MyDocuments & "\Software ZENVOZO\WELTAVAN 7\" & azienda)
            End If
            ' The dialog's result is not checked; a cancelled dialog leaves SelectedPath empty and
            ' the copy then fails.
            Dim cartella As New FolderBrowserDialog
            cartella.ShowDialog()
            Dim imgPath As String = cartella.SelectedPath
            Try
                ' Any copy error, including one caused by an empty path or a file already in the
                ' target, is shown to the user and not raised further.
                .CopyDirectory(imgPath, .SpecialDirectories.MyDocuments & "\Software ZENVOZO\WELTAVAN 7\" & azienda)
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End With

    End Sub


    ''' <summary>
    ''' Opens the file the user picks as the import source and resets the grid, Import button and
    ''' category list for it.
    ''' </summary>
    Private Sub BtnDB_Click(sender As Object, e As EventArgs) Handles btnDB.Click
        Dim opNf As New OpenFileDialog
        ' The order of the three filters matters, because FilterIndex (1-based) becomes tipoDb: 1
        ' and 3 open over OLE DB, and 2 opens over SQLite.
        opNf.Filter = "File azienda ZENVOZO (*.mbd)|*.mdb|File utente ZENVOZO (zenvozoU.db)|*.db|File utente WELTAVAN 7 (echo7ute.mdb)|echo7ute.mdb"
        opNf.ShowDialog()
        fName = opNf.FileName
        ' On cancel the old connections, grid and tipoDb stay as they were.
        If fName = "" Then Exit Sub
        ' Both connections are closed before reuse, because a connection string cannot be changed
        ' while the connection is open.
        If connImpMdb.State = ConnectionState.Open Then connImpMdb.Close()
        If connImpSql.State = ConnectionState.Open Then connImpSql.Close()
        grdImp.Rows.Clear()
        btnImporta.Enabled = False
        ' Resetting the category forces the user to choose again, so the new file is actually
        ' loaded.
        cboImporta.SelectedIndex = -1
        tipoDb = opNf.FilterIndex
        Try
            Select Case tipoDb
                Case Is = 2
                    connImpSql.ConnectionString = "Data Source=" & fName
                    connImpSql.Open()
                Case Is = 1
                    connImpMdb.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & fName
                    connImpMdb.Open()
                Case Is = 3
                    ' The third filter adds the database password held in psswdEcho to the
                    ' connection string.
                    connImpMdb.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & fName & "; Jet OLEDB:Database Password=" & psswdEcho
                    connImpMdb.Open()
            End Select
            ' The category list is enabled only after the open succeeds; on failure it stays
            ' disabled and the error text is shown.
            cboImporta.Enabled = True
            LblSel.Visible = True
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Importa", MessageBoxButtons.OK, MessageBoxIcon.Error)
            cboImporta.Enabled = False
        End Try

    End Sub

    ''' <summary>
    ''' Ticks every row and enables Import, even when the grid is empty.
    ''' </summary>
    Private Sub BtnSel_Click(sender As Object, e As EventArgs) Handles btnSel.Click
        For Each r As DataGridViewRow In grdImp.Rows
            r.Cells(0).Value = True
        Next
        btnImporta.Enabled = True
    End Sub

    ''' <summary>
    ''' Unticks every row and disables Import, which stays off until a row is ticked again.
    ''' </summary>
    Private Sub BtnDesel_Click(sender As Object, e As EventArgs) Handles btnDesel.Click
        For Each r As DataGridViewRow In grdImp.Rows
            r.Cells(0).Value = False
        Next
        btnImporta.Enabled = False
    End Sub

    Private Sub FrmImporta_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
