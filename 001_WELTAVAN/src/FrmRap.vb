' Shows the items of one category of the current project, the list Prog.calcoli(TipoRap), in the
' grid GrdRap, and keeps the grid and the list in step. Activated (which VisibleChanged also
' calls) runs ImpostaGrd to lay out columns 0-3 and then Carica to rebuild every row. Carica
' numbers each row header from 1, and CellEndEdit, UserAddedRow and CellClick use that number, or
' row index + 1, to reach the matching item. Inline edits, the Nuovo and Agg buttons, and the
' Modifica, Duplica, Elimina and Salva cells change the list, then Prog.CalcClasse recomputes it
' and the labels are refreshed. Prog.TipoCalc = 2 switches these paths to ClsCampione items;
' otherwise TipoRap 4 and 5 hold ClsImpianto and the other categories hold ClsRap-derived items.
Imports it.zenvozo.base
Imports System.Data.SQLite
Public Class FrmRap
    ''' <summary>
    ''' Only this initial value makes it True. FrmRap_Load and the end of Carica clear it, and
    ''' nothing in the form sets it again, so it only screens grid events raised before the form
    ''' first loads.
    ''' </summary>
    Dim bLoading As Boolean = True        ' Indica se la tabella NON ha ancora finito di caricare
    ''' <summary>
    ''' Selects both the list in Prog.calcoli and the branch in every Select Case below; the code
    ''' handles values 0 to 9.
    ''' </summary>
    Public TipoRap As Byte
    Sub New()
        MyBase.New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ZenvozoForm.ColForm(Me, My.Resources.dalsanix, ApplCol)
        ' Making the form an MDI child of FrmMainEcho in the constructor means it always opens
        ' inside the main window, sized to the area FrmMainEcho.MisuraInt returns.
        Me.MdiParent = FrmMainEcho
        Me.Size = FrmMainEcho.MisuraInt()
        ' lblWarn is shown only by GrdRap_CellEnter and hidden by GrdRap_Leave.
        lblWarn.ForeColor = Color.Red
    End Sub
    ''' <summary>
    ''' Copies one edited cell back into its list item, recomputes with Prog.CalcClasse and rewrites
    ''' LblRap. Some changes to Mui or Li also schedule Carica so that row colours are recomputed.
    ''' </summary>
    Private Sub GrdRap_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles GrdRap.CellEndEdit
        Dim irdx As Integer

        ' Edits that end before the form has loaded are not pushed into the project.
        If bLoading Then Exit Sub
        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then Exit Sub
        ' Only the numeric columns 2 and 3 go through ZenvozoForm.ValCella. The description in column
        ' 0 is taken as typed.
        If e.ColumnIndex >= 2 Then
            ZenvozoForm.ValCella(GrdRap.Rows(e.RowIndex).Cells(e.ColumnIndex).Value, 0)
        End If

        ' The row header holds the 1-based position that Carica or UserAddedRow wrote. A row with
        ' no header converts to 0 through CInt(Nothing), so its edit is not stored anywhere.
        irdx = CInt(GrdRap.Rows(e.RowIndex).HeaderCell.Value)
        If irdx = 0 Then Exit Sub

        ' Alternative method: every item in the list is a ClsCampione.
        If Prog.TipoCalc = 2 Then
            With CType(Prog.calcoli(TipoRap).Item(irdx), ClsCampione)
                Select Case e.ColumnIndex
                    Case 0
                        .descr = GrdRap.Rows(e.RowIndex).Cells(0).Value.ToString
                    Case 2
                        ' Numero sistemi
                        If .Mui <> CInt(GrdRap.Rows(e.RowIndex).Cells(2).Value) Then
                            ' The cell value goes into Mui through an implicit conversion. If the
                            ' object then holds something other than the typed integer, the cell
                            ' is rewritten with the value the object kept, formatted with no
                            ' decimals, so the grid never shows a value the item lacks.
                            .Mui = GrdRap.Rows(e.RowIndex).Cells(2).Value
                            If .Mui <> CInt(GrdRap.Rows(e.RowIndex).Cells(2).Value) Then
                                GrdRap.Rows(e.RowIndex).Cells(2).Value = Format(.Mui, "0")
                            End If
                        End If
                    Case 3
                        ' Indice
                        If .Ch > 1 Then
                            ' Carica leaves column 3 editable only when Ch = 1. For any other Ch
                            ' the edit is rejected and the cell is restored from Xh with one
                            ' decimal. Exiting here also skips CalcClasse, because nothing
                            ' changed.
                            MessageBox.Show("Impossibile modificare il valore")
                            GrdRap.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Format(.Xh, "0.0")
                            Exit Sub
                        Else
                            ' Val reads the leading number of the text and gives 0 when there is
                            ' none. X(1) stores the typed value less .Corr, so typing 52.3 with
                            ' Corr = 2 stores 50.3, and it is written only when it differs from
                            ' what is there.
                            If .X(1) <> Val(ZenvozoUtil.VirgPunto(GrdRap.Rows(e.RowIndex).Cells(3).Value.ToString)) - .Corr Then
                                .X(1) = Val(ZenvozoUtil.VirgPunto(GrdRap.Rows(e.RowIndex).Cells(3).Value.ToString)) - .Corr
                            End If
                        End If
                End Select
            End With
        Else
            ' Outside the alternative method, categories 4 and 5 hold ClsImpianto items and every
            ' other category holds ClsRap-derived items.
            If TipoRap = 4 Or TipoRap = 5 Then
                With CType(Prog.calcoli(TipoRap).Item(irdx), ClsImpianto)
                    Select Case e.ColumnIndex
                        Case 0
                            .descr = GrdRap.Rows(e.RowIndex).Cells(0).Value.ToString
                        Case 2
                            ' Numero di misure
                            If .Mui <> CInt(GrdRap.Rows(e.RowIndex).Cells(2).Value) Then
                                .Mui = CInt(GrdRap.Rows(e.RowIndex).Cells(2).Value)
                                ' Rebuilt, after the grid has ended the edit (clearing its rows inside CellEndEdit
                                ' breaks the grid's move to the next cell), so the colouring of column 3 follows.
                                BeginInvoke(New MethodInvoker(AddressOf Carica))
                            End If
                        Case 3
                            ' Livello acustico
                            If .Li <> Val(ZenvozoUtil.VirgPunto(GrdRap.Rows(e.RowIndex).Cells(3).Value.ToString)) Then
                                ' Li is only writable here because ImpostaGrd unlocks column 3
                                ' just for categories 4 and 5. The rebuild recolours the cell
                                ' against the limit Prog(TipoRap).
                                .Li = Val(ZenvozoUtil.VirgPunto(GrdRap.Rows(e.RowIndex).Cells(3).Value.ToString))
                                BeginInvoke(New MethodInvoker(AddressOf Carica))
                            End If
                    End Select
                End With
            Else
                ' For ClsRap items only the description and Mui can be edited; column 3 is
                ' read-only for these categories.
                With CType(Prog.calcoli(TipoRap).Item(irdx), ClsRap)
                    Select Case e.ColumnIndex
                        Case 0
                            .descr = GrdRap.Rows(e.RowIndex).Cells(0).Value.ToString
                        Case 2
                            ' Numero di misure
                            If .Mui <> CInt(GrdRap.Rows(e.RowIndex).Cells(2).Value) Then
                                .Mui = CInt(GrdRap.Rows(e.RowIndex).Cells(2).Value)
                                BeginInvoke(New MethodInvoker(AddressOf Carica))
                            End If
                    End Select
                End With
            End If
        End If
        ' Runs after every edit that was stored. The label choice matches the one in Carica: 2
        ' shows RwPar, 0 RwSol, 6 DnTwPar, 8 DnTwSol, and the rest Req(TipoRap). Change both
        ' places together.
        Prog.CalcClasse()
        Select Case TipoRap
            Case 2
                LblRap.Text = Format(Prog.RwPar, "0.0")
            Case 0
                LblRap.Text = Format(Prog.RwSol, "0.0")
            Case 6
                LblRap.Text = Format(Prog.DnTwPar, "0.0")
            Case 8
                LblRap.Text = Format(Prog.DnTwSol, "0.0")
            Case Else
                LblRap.Text = Format(Prog.Req(TipoRap), "0.0")
        End Select
    End Sub
    ''' <summary>
    ''' Mono raises no Activated when an MDI child that was hidden (PulisciForm, a detail form's OK)
    ''' is shown again, so showing it reloads it as activating does.
    ''' </summary>
    Private Sub FrmRap_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Visible Then FrmRap_Activated(sender, e)
    End Sub
    ''' <summary>
    ''' Runs on activation and, through VisibleChanged, whenever the hidden form is shown again, so
    ''' the grid always reflects changes made in the detail forms.
    ''' </summary>
    Private Sub FrmRap_Activated(sender As Object, e As System.EventArgs) Handles MyBase.Activated
        BtnNuovo.Visible = True
        ' BtnAgg is hidden for categories 4 and 5 outside the alternative method. BtnAgg_Click's
        ' Select has no case for them.
        If Prog.TipoCalc = 2 Then
            BtnAgg.Visible = True
        Else
            If TipoRap = 4 Or TipoRap = 5 Then
                BtnAgg.Visible = False
            Else
                BtnAgg.Visible = True
            End If
        End If
        ' The column layout goes first, so Carica's per-cell ReadOnly and colour settings sit on
        ' top of the column settings it has just applied.
        ImpostaGrd()
        Carica()
    End Sub
    ''' <summary>
    ''' Sets visibility, width, ReadOnly, back colour and headers of columns 0-3 from TipoCalc,
    ''' Bclass and TipoRap. The action columns 4-7 get their text in Carica.
    ''' </summary>
    Private Sub ImpostaGrd()
        With GrdRap
            ' Alternative method: the count column 1 is shown, and columns 1-3 are read-only at
            ' column level. Carica then sets each column-3 cell's ReadOnly from Ch.
            If Prog.TipoCalc = 2 Then
                .Columns(0).Width = 260
                .Columns(1).Visible = True
                .Columns(1).ReadOnly = True
                .Columns(2).Visible = True
                .Columns(2).ReadOnly = True
                .Columns(3).ReadOnly = True
            Else
                .Columns(0).Width = 340
                .Columns(1).Visible = False
                ' Column 2 (Mui) appears, editable, only when Prog.Bclass = 1. Column 3 is
                ' editable only for categories 4 and 5, whose Li is typed directly.
                If Prog.Bclass = 1 Then
                    .Columns(2).Visible = True
                    .Columns(2).ReadOnly = False
                Else
                    .Columns(2).Visible = False
                End If
                If TipoRap = 4 Or TipoRap = 5 Then
                    .Columns(3).ReadOnly = False
                Else
                    .Columns(3).ReadOnly = True
                End If
            End If
            ' Back colours follow the ReadOnly flags just set: light yellow marks an editable
            ' column, white a read-only one. Column 0's flag is not changed here.
            For i As Integer = 0 To 3
                If .Columns(i).ReadOnly Then
                    .Columns(i).DefaultCellStyle.BackColor = System.Drawing.Color.White
                Else
                    .Columns(i).DefaultCellStyle.BackColor = System.Drawing.Color.LightYellow
                End If
            Next
            ' Only the first and last data columns get category-specific headers. For 4 and 5 the
            ' value header also depends on Bclass.
            Select Case TipoRap
                Case 0
                    .Columns(0).HeaderText = "Solai"
                    .Columns(3).HeaderText = "R'w"
                Case 1
                    .Columns(0).HeaderText = "Facciate"
                    .Columns(3).HeaderText = "D2mnTw"
                Case 2
                    .Columns(0).HeaderText = "Pareti"
                    .Columns(3).HeaderText = "R'w"
                Case 3
                    .Columns(0).HeaderText = "Solai"
                    .Columns(3).HeaderText = "L'nw"
                Case 4
                    .Columns(0).HeaderText = "Impianti a funzionamento continuo"
                    If Prog.Bclass = 1 Then
                        .Columns(3).HeaderText = "Lc"
                    Else
                        .Columns(3).HeaderText = "L Aeq"
                    End If
                Case 5
                    .Columns(0).HeaderText = "Impianti a funzionamento discontinuo"
                    If Prog.Bclass = 1 Then
                        .Columns(3).HeaderText = "Ld"
                    Else
                        .Columns(3).HeaderText = "L ASmax"
                    End If
                Case 6
                    .Columns(0).HeaderText = "Pareti"
                    .Columns(3).HeaderText = "DnTw"
                Case 7
                    .Columns(0).HeaderText = "Solai"
                    .Columns(3).HeaderText = "L'nw"
                Case 8
                    .Columns(0).HeaderText = "Solai"
                    .Columns(3).HeaderText = "DnTw"
                Case 9
                    .Columns(0).HeaderText = "Ambienti"
                    .Columns(3).HeaderText = "T60 medio"
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Rebuilds every row from Prog.calcoli(TipoRap), fills the value and action cells, colours
    ''' values against the limits when Bclass = 0, and refreshes the summary panels. Row i always
    ''' gets header text i + 1, which is the position the other handlers use to reach the item.
    ''' </summary>
    Sub Carica()
        Dim cnt As Integer = 0, rows As DataGridViewRowCollection
        rows = GrdRap.Rows
        Try
            ' If clearing throws, the old rows stay, bLoading is cleared, and nothing else is
            ' refreshed.
            rows.Clear()
        Catch ex As Exception
            bLoading = False
            Exit Sub
        End Try
        With Prog
            If .calcoli(TipoRap).Count > 0 Then
                ' Adds one empty row per item in a single call. The loops below then fill them in
                ' list order, using cnt - 1 as the row index.
                rows.Add(.calcoli(TipoRap).Count)
                cnt = 0
                If .TipoCalc = 2 Then
                    ' Metodo alternativo
                    For Each elem As ClsCampione In .calcoli(TipoRap)
                        cnt += 1
                        rows(cnt - 1).HeaderCell.Value = cnt.ToString
                        rows(cnt - 1).Cells(0).Value = elem.descr
                        ' The "Ch/Mh" count turns red while the sample's bCompl flag is False.
                        If elem.bCompl Then
                            rows(cnt - 1).Cells(1).Style.ForeColor = Color.Black
                        Else
                            rows(cnt - 1).Cells(1).Style.ForeColor = Color.Red
                        End If
                        rows(cnt - 1).Cells(1).Value = elem.Ch.ToString & "/" & elem.Mh.ToString
                        rows(cnt - 1).Cells(2).Value = Format(elem.Mui, "0")
                        rows(cnt - 1).Cells(3).Value = Format(elem.Xh, "0.0")
                        ' Per cell, column 3 is unlocked only when Ch = 1. This matches
                        ' CellEndEdit, which refuses Ch > 1, and CellEnter, which shows lblWarn
                        ' for these cells.
                        If elem.Ch = 1 Then
                            rows(cnt - 1).Cells(3).ReadOnly = False
                        Else
                            rows(cnt - 1).Cells(3).ReadOnly = True
                        End If
                    Next
                Else
                    ' Metodo UNI11367
                    If TipoRap = 4 Or TipoRap = 5 Then
                        For Each elem As ClsImpianto In .calcoli(TipoRap)
                            cnt += 1
                            rows(cnt - 1).HeaderCell.Value = cnt.ToString
                            rows(cnt - 1).Cells(0).Value = elem.descr
                            ' Mui is stored unformatted here, whereas the alternative branch
                            ' formats it with "0".
                            rows(cnt - 1).Cells(2).Value = elem.Mui
                            rows(cnt - 1).Cells(3).Value = Format(elem.Li, "0.0")
                            ' Colouring happens only when Bclass = 0. Prog(TipoRap) is the
                            ' project's limit for the category: a level strictly below it is
                            ' green, so with a limit of 35 a value of 34.9 is green and 35.0 is
                            ' red.
                            If Prog.Bclass = 0 Then
                                If elem.Li < Prog(TipoRap) Then
                                    rows(cnt - 1).Cells(3).Style.ForeColor = Color.DarkGreen
                                Else
                                    rows(cnt - 1).Cells(3).Style.ForeColor = Color.Red
                                End If
                            End If
                        Next
                    Else
                        For Each elem As ClsRap In .calcoli(TipoRap)
                            cnt += 1
                            rows(cnt - 1).HeaderCell.Value = cnt.ToString
                            rows(cnt - 1).Cells(0).Value = elem.descr
                            rows(cnt - 1).Cells(2).Value = elem.Mui
                            rows(cnt - 1).Cells(3).Value = Format(elem.Indice, "0.0")
                            If Prog.Bclass = 0 Then
                                ' For categories 3 and 7 a lower value is better, so green means
                                ' strictly below the limit.
                                If TipoRap = 3 Or TipoRap = 7 Then
                                    If elem.Indice < Prog(TipoRap) Then
                                        rows(cnt - 1).Cells(3).Style.ForeColor = Color.DarkGreen
                                    Else
                                        rows(cnt - 1).Cells(3).Style.ForeColor = Color.Red
                                    End If
                                ElseIf TipoRap < 6 Then ' caso generico
                                    ' Reached only for categories 0, 1 and 2, because 4 and 5 use
                                    ' the other loop. Here a higher value is better: with a limit
                                    ' of 50, an Indice of 50.0 is red and 50.1 is green.
                                    ' Categories 6 and 8 get no colour.
                                    If elem.Indice > Prog(TipoRap) Then
                                        rows(cnt - 1).Cells(3).Style.ForeColor = Color.DarkGreen
                                    Else
                                        rows(cnt - 1).Cells(3).Style.ForeColor = Color.Red
                                    End If
                                ElseIf TipoRap = 9 Then
                                    ' Category 9 items are cast to ClsAssorb. TipoScuola 0 is
                                    ' black, 1 is compared with Prog(9), 2 uses a fixed 2.2, and
                                    ' any other value leaves the default colour.
                                    Select Case CType(elem, ClsAssorb).TipoScuola
                                        Case 0
                                            rows(cnt - 1).Cells(3).Style.ForeColor = Color.Black
                                        Case 1
                                            If elem.Indice < Prog(TipoRap) Then
                                                rows(cnt - 1).Cells(3).Style.ForeColor = Color.DarkGreen
                                            Else
                                                rows(cnt - 1).Cells(3).Style.ForeColor = Color.Red
                                            End If
                                        Case 2
                                            If elem.Indice < 2.2 Then
                                                rows(cnt - 1).Cells(3).Style.ForeColor = Color.DarkGreen
                                            Else
                                                rows(cnt - 1).Cells(3).Style.ForeColor = Color.Red
                                            End If
                                    End Select
                                End If
                            End If
                        Next
                    End If
                End If
            End If
        End With
        ' CellClick picks its action by column index, so these labels must stay in columns 4-7 in
        ' this order.
        For i As Integer = 0 To rows.Count - 1
            rows(i).Cells(4).Value = "Modifica"
            rows(i).Cells(5).Value = "Duplica"
            rows(i).Cells(6).Value = "Elimina"
            rows(i).Cells(7).Value = "Salva"
        Next
        ' For category 9 the class panel is hidden, and the DPCM panel appears only when DestUso =
        ' 5, with a fixed range text.
        If TipoRap = 9 Then
            PnlClasse.Visible = False
            If Prog.DestUso = 5 Then
                PnlDPCM.Visible = True
                LblDpcm.Text = "1.2 - 2.2 s"
            Else
                PnlDPCM.Visible = False
            End If
        Else
            ' Category 0 shares category 2's limit and class, and category 8 shares category 6's
            ' class. Categories 6 and 8 have no limit text.
            PnlClasse.Visible = True
            PnlDPCM.Visible = True
            Prog.CalcClasse()
            Select Case TipoRap
                Case 2
                    LblRap.Text = Format(Prog.RwPar, "0.0")
                    LblDpcm.Text = Prog(2).ToString
                    ScriviClasse(2)
                Case 0
                    LblRap.Text = Format(Prog.RwSol, "0.0")
                    LblDpcm.Text = Prog(2).ToString
                    ScriviClasse(2)
                Case 6
                    LblRap.Text = Format(Prog.DnTwPar, "0.0")
                    LblDpcm.Text = ""
                    ScriviClasse(6)
                Case 8
                    LblRap.Text = Format(Prog.DnTwSol, "0.0")
                    LblDpcm.Text = ""
                    ScriviClasse(6)
                Case Else
                    LblRap.Text = Format(Prog.Req(TipoRap), "0.0")
                    LblDpcm.Text = Prog(TipoRap).ToString
                    ScriviClasse(TipoRap)
            End Select

        End If
        ' Only now are later user edits written back into the project.
        bLoading = False
        ' FrmMainEcho.CaricaAlbero is called after each rebuild that gets past the clear.
        FrmMainEcho.CaricaAlbero()
    End Sub
    ''' <summary>
    ''' Turns Prog.Classe(Index) into LblClasse's text and back colour. Class 0 shows "NP" on white,
    ''' 5 and 6 both show "NC" on red, and any value outside 0-6 leaves an empty label on white.
    ''' </summary>
    Private Sub ScriviClasse(Index As Integer)
        Dim Classe As String = "", colore As Color = Color.White

        Select Case Prog.Classe(Index)
            Case 0
                Classe = "NP"
            Case 1
                Classe = "I"
                colore = Color.FromArgb(146, 209, 78)
            Case 2
                Classe = "II"
                colore = Color.FromArgb(255, 255, 0)
            Case 3
                Classe = "III"
                colore = Color.FromArgb(253, 193, 0)
            Case 4
                Classe = "IV"
                colore = Color.FromArgb(255, 0, 0)
            Case 5, 6
                Classe = "NC"
                colore = Color.FromArgb(255, 0, 0)
        End Select
        LblClasse.Text = Classe
        LblClasse.BackColor = colore
    End Sub
    ''' <summary>
    ''' Load runs before the first Activated, so the first Carica already runs with bLoading
    ''' cleared.
    ''' </summary>
    Private Sub FrmRap_Load(sender As Object, e As EventArgs) Handles Me.Load
        bLoading = False
    End Sub

    Private Sub GrdRap_Leave(
                sender As Object,
                e As EventArgs) Handles GrdRap.Leave

        ' Hides the warning that CellEnter may have shown.
        lblWarn.Visible = False

    End Sub

    Private Sub GrdRap_CellEnter(
            sender As Object,
            e As DataGridViewCellEventArgs) Handles GrdRap.CellEnter

        If e.ColumnIndex < 0 Or e.RowIndex < 0 Then Exit Sub
        ' The warning is shown only in the alternative method, on a column-3 cell that Carica left
        ' editable, which is when the sample's Ch = 1.
        If Prog.TipoCalc = 2 Then
            ' Metodo alternativo
            If e.ColumnIndex = 3 And Not GrdRap.Rows(e.RowIndex).Cells(e.ColumnIndex).ReadOnly Then
                lblWarn.Visible = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' The user has started typing in the grid's new-row line. A matching item is appended to the
    ''' list, and the row gets its header number so that CellEndEdit can find the item.
    ''' </summary>
    Private Sub GrdRap_UserAddedRow(
                        sender As Object,
                        e As DataGridViewRowEventArgs) Handles GrdRap.UserAddedRow

        Dim cnt As Integer
        If bLoading Then Exit Sub
        ' Any TipoCalc up to 1 appends a ClsImpianto, whatever the category. TipoCalc 2 appends a
        ' ClsCampione created with Prog.Bfiducia.
        If Prog.TipoCalc <= 1 Then
            ' Metodo UNI11367
            Dim NewLine As New ClsImpianto
            Prog.calcoli(TipoRap).Add(NewLine)
            ' cnt is the new list length. With 3 items and 3 rows, typing in the fourth row (index
            ' 3) appends item 4, and row index 3 = cnt - 1 gets header "4". This holds only while
            ' the grid had one row per item.
            cnt = Prog.calcoli(TipoRap).Count
        Else
            ' Metodo alternativo
            Dim NewLine As New ClsCampione(Prog.Bfiducia)
            NewLine.Tipo = TipoRap
            Prog.calcoli(NewLine.Tipo).Add(NewLine)
            cnt = Prog.calcoli(NewLine.Tipo).Count
            GrdRap.Rows(cnt - 1).Cells(1).Value = "1/1"
        End If
        ' The row shows a Mui of "1" before the user sets one.
        GrdRap.Rows(cnt - 1).Cells(2).Value = "1"
        GrdRap.Rows(cnt - 1).HeaderCell.Value = cnt.ToString
    End Sub

    ''' <summary>
    ''' Appends a new item of the category's class with a default description, then rebuilds the
    ''' grid. All three candidate objects are built up front, and only the one that fits TipoCalc
    ''' and TipoRap is added.
    ''' </summary>
    Private Sub BtnNuovo_Click(sender As Object, e As EventArgs) Handles BtnNuovo.Click
        Dim nuovo As New ClsRap
        Dim nuovoimp As New ClsImpianto
        Dim nuovocamp As New ClsCampione(Prog.Bfiducia)
        Select Case TipoRap
            Case 1
                nuovo = New ClsFacciata
                nuovo.descr = "Nuovo isolamento di facciata"
            Case 0, 2, 6, 8
                nuovo = New ClsDivisorio(TipoRap)
                nuovo.descr = "Nuovo potere fonoisolante dei divisori"
            Case 3, 7
                ' For categories 3 and 7 the floor type is chosen in the modal FrmTipoCalp before
                ' the ClsCalpestio is built from its TipoCalp.
                FrmTipoCalp.ShowDialog()
                nuovo = New ClsCalpestio(FrmTipoCalp.TipoCalp)
                FrmTipoCalp.Close()
                nuovo.descr = "Nuovo livello di rumore da calpestio"
            Case 4
                nuovoimp.descr = "Nuovo impianto continuo"
            Case 5
                nuovoimp.descr = "Nuovo impianto discontinuo"
            Case 9
                nuovo = New ClsAssorb
                nuovo.descr = "Nuovo fonoassorbimento"
        End Select
        nuovo.DestUso = Prog.DestUso
        ' In the alternative method the new ClsCampione only gets its Tipo, with no description.
        If Prog.TipoCalc = 2 Then
            nuovocamp.Tipo = TipoRap
            Prog.calcoli(TipoRap).Add(nuovocamp)
        Else
            If TipoRap = 4 Or TipoRap = 5 Then
                Prog.calcoli(TipoRap).Add(nuovoimp)
            Else
                Prog.calcoli(TipoRap).Add(nuovo)
            End If
        End If
        Carica()
    End Sub
    ''' <summary>
    ''' Acts on the clicked action column: 4 opens the detail form, 5 duplicates, 6 deletes and 7
    ''' saves to the library. Row index + 1 is the item's list position. Header clicks are ignored,
    ''' and other columns do nothing.
    ''' </summary>
    Private Sub GrdRap_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GrdRap.CellClick
        If e.RowIndex < 0 Then Exit Sub
        Select Case e.ColumnIndex
            Case 4 ' Modifica
                ' The form is hidden while the detail form edits item ID. When it is shown again,
                ' VisibleChanged reloads the grid.
                Me.Hide()

                ' Detail forms that serve several categories also receive TipoRap. The facade and
                ' absorption forms receive only ID.
                If Prog.TipoCalc = 2 Then
                    With FrmCampione
                        .ID = e.RowIndex + 1
                        .TipoRap = TipoRap
                        .Show()
                    End With
                Else
                    Select Case TipoRap
                        Case 1
                            With FrmFacciata
                                .ID = e.RowIndex + 1
                                .Show()
                            End With
                        Case 0, 2, 6, 8
                            With FrmDivInt
                                .ID = e.RowIndex + 1
                                .TipoRap = TipoRap
                                .Show()
                            End With
                        Case 3, 7
                            With FrmCalpestio
                                .ID = e.RowIndex + 1
                                .TipoRap = TipoRap
                                .Show()
                            End With
                        Case 4, 5
                            With FrmImpianto
                                .ID = e.RowIndex + 1
                                .TipoRap = TipoRap
                                .Show()
                            End With
                        Case 9
                            With FrmAssorb
                                .ID = e.RowIndex + 1
                                .Show()
                            End With
                    End Select
                End If

            Case 5
                If Prog.TipoCalc = 2 Then
                    Dim campNew As ClsCampione
                    ' The clone is appended at the end of the list, so after Carica the copy
                    ' appears as the last row.
                    campNew = CType(Prog.calcoli(TipoRap).Item(e.RowIndex + 1), ClsCampione).Clone
                    Prog.calcoli(TipoRap).Add(campNew)
                Else
                    Select Case TipoRap
                        Case 1
                            Dim newfacc As ClsFacciata
                            newfacc = CType(Prog.calcoli(1).Item(e.RowIndex + 1), ClsFacciata).Clone
                            ' Facade, partition, footfall and absorption copies have their index
                            ' recomputed before they join the list. Impianto and sample copies are
                            ' added as cloned.
                            newfacc.CalcIndice()
                            Prog.calcoli(1).Add(newfacc)
                        Case 0, 2, 6, 8
                            Dim newdiv As ClsDivisorio
                            newdiv = CType(Prog.calcoli(TipoRap).Item(e.RowIndex + 1), ClsDivisorio).Clone
                            newdiv.CalcIndice()
                            Prog.calcoli(TipoRap).Add(newdiv)
                        Case 3, 7
                            Dim newcalp As ClsCalpestio
                            newcalp = CType(Prog.calcoli(TipoRap).Item(e.RowIndex + 1), ClsCalpestio).Clone
                            newcalp.CalcIndice()
                            Prog.calcoli(TipoRap).Add(newcalp)
                        Case 4, 5
                            Dim newimp As ClsImpianto
                            newimp = CType(Prog.calcoli(TipoRap).Item(e.RowIndex + 1), ClsImpianto).Clone
                            Prog.calcoli(TipoRap).Add(newimp)
                        Case 9
                            Dim newass As ClsAssorb
                            newass = CType(Prog.calcoli(TipoRap).Item(e.RowIndex + 1), ClsAssorb).Clone
                            newass.CalcIndice()
                            Prog.calcoli(TipoRap).Add(newass)
                    End Select
                End If

                Carica()
            ' Deleting asks for confirmation, naming the item's description and casting it to the
            ' type that matches the method and category.
            Case 6
                Dim msg As New DialogResult
                If Prog.TipoCalc = 2 Then
                    msg = MessageBox.Show("Eliminare " & CType(Prog.calcoli(TipoRap).Item(e.RowIndex + 1), ClsCampione).descr & "?",
                                          "Elimina",
                                          MessageBoxButtons.YesNo)
                Else
                    If TipoRap = 4 Or TipoRap = 5 Then
                        msg = MessageBox.Show("Eliminare " & CType(Prog.calcoli(TipoRap).Item(e.RowIndex + 1), ClsImpianto).descr & "?",
                                              "Elimina",
                                              MessageBoxButtons.YesNo)
                    Else
                        msg = MessageBox.Show("Eliminare " & CType(Prog.calcoli(TipoRap).Item(e.RowIndex + 1), ClsRap).descr & "?",
                                              "Elimina",
                                              MessageBoxButtons.YesNo)
                    End If
                End If
                If msg = DialogResult.Yes Then
                    ' Items after the removed one shift down by one position. Carica runs even on
                    ' No and renumbers every header, so header numbers keep matching list
                    ' positions.
                    Prog.calcoli(TipoRap).Remove(e.RowIndex + 1)
                End If
                Carica()
            ' Copies the item into the SQLite library on ZenvozoIO.connUte. Categories 4 and 5
            ' have no case here, so outside the alternative method nothing is saved for them.
            Case 7
                If Prog.TipoCalc = 2 Then
                    Dim camp As ClsCampione
                    camp = CType(Prog.calcoli(TipoRap).Item(e.RowIndex + 1), ClsCampione)
                    SalvaCampione(TipoRap, camp)
                Else
                    Select Case TipoRap
                        Case 1
                            Dim facc As ClsFacciata
                            facc = CType(Prog.calcoli(TipoRap).Item(e.RowIndex + 1), ClsFacciata)
                            SalvaFacciata(facc)
                        Case 0, 2, 6, 8
                            Dim div As ClsDivisorio
                            div = CType(Prog.calcoli(TipoRap).Item(e.RowIndex + 1), ClsDivisorio)
                            SalvaDivisorio(div)
                        Case 3, 7
                            Dim calp As ClsCalpestio
                            calp = CType(Prog.calcoli(TipoRap).Item(e.RowIndex + 1), ClsCalpestio)
                            SalvaCalpestio(calp)
                        Case 9
                            Dim assorb As ClsAssorb
                            assorb = CType(Prog.calcoli(TipoRap).Item(e.RowIndex + 1), ClsAssorb)
                            SalvaAssorbimento(assorb)
                    End Select
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Saves one sample into the calc and mis tables under an ID keyed by its description. An empty
    ''' description is refused before any query runs.
    ''' </summary>
    Private Sub SalvaCampione(tipo As Integer, ByRef cp As ClsCampione)
        If cp.descr = "" Then
            MessageBox.Show("Inserire la descrizione", "Inserisci")
            Exit Sub
        End If
        Dim cmd As New SQLiteCommand("SELECT * " &
                                    "FROM calc " &
                                    "WHERE descr = @descr",
                                    ZenvozoIO.connUte)
        cmd.Parameters.AddWithValue("@descr", cp.descr)
        Dim ris As SQLiteDataReader, cd As Integer
        ' If the lookup throws, the tables are created with CreaTabCampioni and the lookup is
        ' retried once. A second failure ends the save without a message.
        Try
            ris = cmd.ExecuteReader
        Catch ex As Exception
            CreaTabCampioni(ZenvozoIO.connUte)
            Try
                ris = cmd.ExecuteReader
            Catch
                Exit Sub
            End Try
        End Try
        ' A sample with the same description may be replaced only if the user agrees. Its ID is
        ' kept, and its calc row and mis rows are deleted so that SalvaCamp can write them again
        ' under the same ID.
        If ris.HasRows Then
            Dim msg As DialogResult = MessageBox.Show("Elemento già presente. Sovrascrivere?",
                                                      "Salva", MessageBoxButtons.YesNo)
            If msg = DialogResult.No Then
                ris.Close()
                Exit Sub
            End If
            ris.Read()
            cd = ris("ID")
            ris.Close()
            cmd.CommandText = "DELETE FROM calc WHERE ID=" & cd
            cmd.ExecuteNonQuery()
            cmd.CommandText = "DELETE FROM mis WHERE ID=" & cd
            cmd.ExecuteNonQuery()
        Else
            ris.Close()
            ' A new ID is the current maximum plus one, so IDs 1, 2 and 5 give 6. On an empty
            ' table MAX returns NULL, CInt throws, and the ID becomes 1.
            cmd.CommandText = "SELECT MAX(ID) FROM calc"
            Try
                cd = CInt(cmd.ExecuteScalar) + 1
            Catch ex As Exception
                cd = 1
            End Try

            ris.Close()
        End If
        ' The success message appears after SalvaCamp returns.
        SalvaCamp(tipo, cd, cp, ZenvozoIO.connUte)
        MessageBox.Show("Salvataggio effettuato")
    End Sub
    ''' <summary>
    ''' Works like SalvaCampione, but on the single table assorb with CreaTabAssorb, and it writes
    ''' through SalvaAssorb.
    ''' </summary>
    Private Sub SalvaAssorbimento(ByRef assorb As ClsAssorb)
        If assorb.descr = "" Then
            MessageBox.Show("Inserire la descrizione", "Inserisci")
            Exit Sub
        End If
        Dim cmd As New SQLiteCommand("SELECT * " &
                                    "FROM assorb " &
                                    "WHERE descr = @descr",
                                    ZenvozoIO.connUte)
        cmd.Parameters.AddWithValue("@descr", assorb.descr)
        Dim ris As SQLiteDataReader, cd As Integer
        Try
            ris = cmd.ExecuteReader
        Catch ex As Exception
            CreaTabAssorb(ZenvozoIO.connUte)
            Try
                ris = cmd.ExecuteReader
            Catch
                Exit Sub
            End Try
        End Try
        If ris.HasRows Then
            Dim msg As DialogResult = MessageBox.Show("Elemento già presente. Sovrascrivere?",
                                                      "Salva", MessageBoxButtons.YesNo)
            If msg = DialogResult.No Then
                ris.Close()
                Exit Sub
            End If
            ris.Read()
            cd = ris("ID")
            ris.Close()
            cmd.CommandText = "DELETE FROM assorb WHERE ID=" & cd
            cmd.ExecuteNonQuery()
        Else
            ris.Close()
            cmd.CommandText = "SELECT MAX(ID) FROM assorb"
            Try
                cd = CInt(cmd.ExecuteScalar) + 1
            Catch ex As Exception
                cd = 1
            End Try
            ris.Close()
        End If
        SalvaAssorb(cd, assorb, ZenvozoIO.connUte)
        MessageBox.Show("Salvataggio effettuato")
    End Sub
    ''' <summary>
    ''' Works like SalvaCampione on the calpestio table. TipoRap (3 or 7) is passed on to SalvaCalp.
    ''' </summary>
    Private Sub SalvaCalpestio(ByRef calp As ClsCalpestio)
        If calp.descr = "" Then
            MessageBox.Show("Inserire la descrizione", "Salva")
            Exit Sub
        End If
        Dim cmd As New SQLiteCommand("SELECT * " &
                                     "FROM calpestio " &
                                     "WHERE descr = @descr",
                                     ZenvozoIO.connUte)
        cmd.Parameters.AddWithValue("@descr", calp.descr)
        Dim ris As SQLiteDataReader, cd As Integer
        Try
            ris = cmd.ExecuteReader
        Catch ex As Exception
            ' The retry after CreaTabCalp has no handler of its own here, so a second failure
            ' leaves this method as an exception.
            CreaTabCalp(ZenvozoIO.connUte)
            ris = cmd.ExecuteReader
        End Try
        If ris.HasRows Then
            Dim msg As DialogResult = MessageBox.Show("Elemento già presente. Sovrascrivere?",
                                                      "Salva", MessageBoxButtons.YesNo)
            If msg = DialogResult.No Then
                ris.Close()
                Exit Sub
            End If
            ris.Read()
            cd = ris("ID")
            ris.Close()
            cmd.CommandText = "DELETE FROM calpestio WHERE ID=" & cd
            cmd.ExecuteNonQuery()
        Else
            ris.Close()
            cmd.CommandText = "SELECT MAX(ID) FROM calpestio"
            Try
                cd = CInt(cmd.ExecuteScalar) + 1
            Catch ex As Exception
                cd = 1
            End Try
        End If
        SalvaCalp(cd, calp, ZenvozoIO.connUte, TipoRap)
        MessageBox.Show("Salvataggio effettuato")

    End Sub
    ''' <summary>
    ''' Works like SalvaCampione on the divisori table. The index is recomputed first, so the stored
    ''' values are current.
    ''' </summary>
    Private Sub SalvaDivisorio(ByRef div As ClsDivisorio)
        If div.descr = "" Then
            MessageBox.Show("Inserire la descrizione", "Salva")
            Exit Sub
        End If
        div.CalcIndice()
        Dim cmd As New SQLiteCommand("SELECT * " &
                                     "FROM divisori " &
                                     "WHERE descr = @descr",
                                     ZenvozoIO.connUte)
        cmd.Parameters.AddWithValue("@descr", div.descr)
        Dim ris As SQLiteDataReader, cd As Integer
        Try
            ris = cmd.ExecuteReader
        Catch ex As Exception
            ' The table is created only when the error text matches "*no such table*". Any other
            ' error is still retried once and then ends the save without a message.
            If ex.Message Like "*no such table*" Then CreaTabDiv(ZenvozoIO.connUte)
            Try
                ris = cmd.ExecuteReader
            Catch
                Exit Sub
            End Try
        End Try
        If ris.HasRows Then
            Dim msg As DialogResult = MessageBox.Show("Elemento già presente. Sovrascrivere?",
                                                      "Salva", MessageBoxButtons.YesNo)
            If msg = DialogResult.No Then
                ris.Close()
                Exit Sub
            End If
            ris.Read()
            cd = ris("ID")
            ris.Close()
            cmd.CommandText = "DELETE FROM divisori WHERE ID=" & cd
            cmd.ExecuteNonQuery()
        Else
            ris.Close()
            cmd.CommandText = "SELECT MAX(ID) FROM divisori"
            Try
                cd = CInt(cmd.ExecuteScalar) + 1
            Catch ex As Exception
                cd = 1
            End Try
        End If
        ' The item's own Tipo, rather than TipoRap, goes to SalvaDiv.
        SalvaDiv(div, ZenvozoIO.connUte, cd, div.Tipo)
        MessageBox.Show("Salvataggio effettuato")
    End Sub
    ''' <summary>
    ''' Works like SalvaCalpestio on the facciate table, with CreaTabFacc, and the retry likewise
    ''' has no handler of its own.
    ''' </summary>
    Private Sub SalvaFacciata(ByRef facc As ClsFacciata)
        If facc.descr = "" Then
            MessageBox.Show("Inserire la descrizione", "Salva")
            Exit Sub
        End If
        Dim cmd As New SQLiteCommand("SELECT * " &
                                     "FROM facciate " &
                                     "WHERE descr = @descr",
                                     ZenvozoIO.connUte)
        cmd.Parameters.AddWithValue("@descr", facc.descr)
        Dim ris As SQLiteDataReader, cd As Integer
        Try
            ris = cmd.ExecuteReader
        Catch ex As Exception
            CreaTabFacc(ZenvozoIO.connUte)
            ris = cmd.ExecuteReader
        End Try
        If ris.HasRows Then
            Dim msg As DialogResult = MessageBox.Show("Elemento già presente. Sovrascrivere?",
                                                      "Salva", MessageBoxButtons.YesNo)
            If msg = DialogResult.No Then
                ris.Close()
                Exit Sub
            End If
            ris.Read()
            cd = ris("ID")
            ris.Close()
            cmd.CommandText = "DELETE FROM facciate WHERE ID=" & cd
            cmd.ExecuteNonQuery()
        Else
            ris.Close()
            cmd.CommandText = "SELECT MAX(ID) FROM facciate"
            Try
                cd = CInt(cmd.ExecuteScalar) + 1
            Catch ex As Exception
                cd = 1
            End Try
        End If
        SalvaFacc(cd, facc, ZenvozoIO.connUte)
        MessageBox.Show("Salvataggio effettuato")

    End Sub
    ''' <summary>
    ''' Lets the user pick a saved element of this category in the modal FrmApriElem, loads it from
    ''' the library and appends it to the list.
    ''' </summary>
    Private Sub BtnAgg_Click(sender As Object, e As EventArgs) Handles BtnAgg.Click
        Dim idx As Integer
        FrmApriElem.tipoRap = TipoRap
        FrmApriElem.ShowDialog()
        ' IDcalc is read before FrmApriElem is closed. A value of 0 means nothing was chosen, and
        ' the list is left unchanged.
        idx = FrmApriElem.IDcalc
        FrmApriElem.Close()
        If idx = 0 Then Exit Sub
        If Prog.TipoCalc = 2 Then
            Dim camp As ClsCampione
            camp = ApriCamp(TipoRap, idx, ZenvozoIO.connUte)
            Prog.calcoli(TipoRap).Add(camp)
        Else
            Dim rap As New ClsRap
            Select Case TipoRap
                Case 1
                    rap = ApriFacc(idx, ZenvozoIO.connUte)
                Case 0, 2, 6, 8
                    rap = ApriDiv(idx, ZenvozoIO.connUte)
                Case 3, 7
                    rap = ApriCalp(idx, ZenvozoIO.connUte)
                Case 9
                    rap = ApriAssorb(idx, ZenvozoIO.connUte)
            End Select
            ' A loaded element takes the project's DestUso in place of the one it was saved with.
            rap.DestUso = Prog.DestUso
            Prog.calcoli(TipoRap).Add(rap)
        End If
        Carica()
    End Sub

    Private Sub GrdRap_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GrdRap.CellContentClick
    End Sub

    Private Sub GrdRap_CancelRowEdit(sender As Object, e As QuestionEventArgs) Handles GrdRap.CancelRowEdit

    End Sub
End Class
