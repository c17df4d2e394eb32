' Sets up and fills the form that edits one partition (ClsDivisorio). The constructor builds the
' fixed rows, header labels and button captions of the element, side, transmission and junction
' grids. Each activation or re-show then picks the partition, puts row pictures from one of two
' image lists according to the partition's type, and calls Carica. Carica writes the header
' fields, each element row through AggElem, the four side junctions through CaricaGiunti and the
' results through CaricaRis. The description box writes straight back into div, so edits go to the
' partition chosen at the last activation.
Imports it.zenvozo.base

Partial Public Class FrmDivInt
    Inherits System.Windows.Forms.Form

    Public elem As New ClsParete(Nothing)
    Public giunto As New ClsGiunto

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Builds the layout once. The row counts made here must match the loops that later index rows:
    ''' 10 element rows, 4 side rows, 13 rows in grdRij and 12 each in GrdDnfw and GrdKij.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
        ' The report button, which the designer hides, is shown.
        btnRelC.Visible = True
        ColForm(Me, My.Resources.dalsanix, ApplCol)
        ' The form becomes an MDI child of the main form and takes the size that form exposes as
        ' MisuraInt.
        MdiParent = FrmMainEcho
        Size = FrmMainEcho.MisuraInt
        txtTitolo.BackColor = ApplCol.colDett
        txtDescrDett.BackColor = ApplCol.colDett

        ' Row 0 is the partition itself (header S). Row 1 has no header, and its colAggPar button
        ' is white in both normal and selected state. Rows 2 to 9 hold elements 1 to 8. The
        ' colAggAdd captions of rows 0 and 1 are set at activation, because they depend on the
        ' partition type.
        With GrdElem
            .Rows.Add(10)
            .Rows(0).HeaderCell.Value = "S"
            .Rows(0).Cells(.Columns("colAggPar").index).Value = "Inserisci elemento"
            DirectCast(.Rows(0).Cells(.Columns("colAggPar").index), DataGridViewButtonCell).FlatStyle = FlatStyle.Flat
            DirectCast(.Rows(0).Cells(.Columns("colAggAdd").index), DataGridViewButtonCell).FlatStyle = FlatStyle.Flat
            .Rows(0).Cells(.Columns("colCalcAdd").index).Value = "Calcola"
            DirectCast(.Rows(1).Cells(.Columns("colAggPar").index), DataGridViewButtonCell).FlatStyle = FlatStyle.Flat
            DirectCast(.Rows(1).Cells(.Columns("colAggPar").index), DataGridViewButtonCell).Style.BackColor = Color.White
            DirectCast(.Rows(1).Cells(.Columns("colAggPar").index), DataGridViewButtonCell).Style.SelectionBackColor = Color.White
            DirectCast(.Rows(1).Cells(.Columns("colAggAdd").index), DataGridViewButtonCell).FlatStyle = FlatStyle.Flat
            .Rows(1).Cells(.Columns("colCalcAdd").index).Value = "Calcola"
            ' For i = 1 the row is 2 with header 1, and for i = 8 it is row 9 with header 8, so
            ' element n sits on row n + 1.
            For i = 1 To 8
                .Rows(i + 1).HeaderCell.Value = i.ToString
                .Rows(i + 1).Cells(.Columns("colAggPar").index).Value = "Inserisci elemento"
                DirectCast(.Rows(i + 1).Cells(.Columns("colAggPar").index), DataGridViewButtonCell).FlatStyle = FlatStyle.Flat
                .Rows(i + 1).Cells(.Columns("colAggAdd").index).Value = "Inserisci"
                DirectCast(.Rows(i + 1).Cells(.Columns("colAggAdd").index), DataGridViewButtonCell).FlatStyle = FlatStyle.Flat
                .Rows(i + 1).Cells(.Columns("colCalcAdd").index).Value = "Calcola"
            Next
        End With

        With GrdLati
            .Rows.Add(4)
            For i As Integer = 1 To 4
                ' Row 0 gets header 1-5 and row 3 gets 4-8: each side row pairs side i with side i
                ' + 4.
                .Rows(i - 1).HeaderCell.Value = i.ToString & "-" & (i + 4).ToString
                .Rows(i - 1).Cells(1).Value = "Inserisci"
            Next
        End With

        ' Row 0 is direct transmission S. Rows 1-4 are i-(i+4), rows 5-8 are i-S and rows 9-12 are
        ' S-(i+4). For i = 2 this gives row 2 "2-6", row 6 "2-S" and row 10 "S-6".
        With grdRij
            .Rows.Add(13)
            .TopLeftHeaderCell.Value = "Percorso"
            .Rows(0).HeaderCell.Value = "S"
            .Rows(0).Cells(0).Value = "Trasmissione diretta"
            For i = 1 To 4
                .Rows(i).HeaderCell.Value = i.ToString & "-" & (i + 4).ToString
                .Rows(i + 4).HeaderCell.Value = i.ToString & "-S"
                .Rows(i + 8).HeaderCell.Value = "S-" & (i + 4).ToString
            Next
        End With

        ' These are the same twelve paths as grdRij without the direct row, so grdRij row r
        ' matches row r - 1 here (row 0 is 1-5, row 4 is 1-S, row 8 is S-5).
        With GrdDnfw
            .Rows.Add(12)
            'assegno intestazioni allla matrice delle trasmissioni di flanco
            For i = 1 To 4
                .Rows(i - 1).HeaderCell.Value = i.ToString & "-" & (i + 4).ToString
                .Rows(i + 3).HeaderCell.Value = i.ToString & "-S"
                .Rows(i + 7).HeaderCell.Value = "S-" & (i + 4).ToString
            Next
        End With

        ' GrdKij uses the same row order as GrdDnfw.
        With GrdKij
            .Rows.Add(12)
            'assegno intestazioni allla matrice delle trasmissioni di flanco
            For i = 1 To 4
                .Rows(i - 1).HeaderCell.Value = i.ToString & "-" & (i + 4).ToString
                .Rows(i + 3).HeaderCell.Value = i.ToString & "-S"
                .Rows(i + 7).HeaderCell.Value = "S-" & (i + 4).ToString
            Next
        End With

    End Sub
#End Region

    ''' <summary>
    ''' True from construction until the Load handler runs.
    ''' </summary>
    Private bLoading As Boolean = True
    Private bCaricato As Boolean
    ''' <summary>The partition of the menu Calcoli su singoli elementi (ID 0), kept apart from the project's.</summary>
    Private divProprio As ClsDivisorio
    Private Sub TabDivInt_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabDivInt.SelectedIndexChanged
        ' Types 0 and 8 show neutraGirata and any other type shows neutraDritta, the same rule
        ' activation applies.
        If div.Tipo = 0 Or div.Tipo = 8 Then
            picDivInt.Image = My.Resources.neutraGirata
        Else : picDivInt.Image = My.Resources.neutraDritta
        End If
        ' Selecting tab index 2 calls CaricaRis again, the same call that ends Carica.
        If tabDivInt.SelectedIndex = 2 Then
            CaricaRis()
        End If
    End Sub

    ''' <summary>
    ''' Mono raises no Activated when an MDI child that was hidden (PulisciForm, FrmRap's Modifica)
    ''' is shown again, so showing it loads the calculation asked for as activating does. One show
    ''' raises VisibleChanged twice under Mono, and Activated too at times: bCaricato, set from the
    ''' load till the show is over, lets only the first of them load it.
    ''' </summary>
    Private Sub FrmDivInt_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Visible Then FrmDivInt_Activated(sender, e)
    End Sub

    Private Sub FrmDivInt_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If bCaricato Then Return
        bCaricato = True
        ' An ID of 0 (menu Calcoli su singoli elementi) works on a partition of the form's own, of
        ' type TipoRap, never on the project's one shown last. Otherwise the partition is fetched
        ' again and every grid is refilled on each activation, so the form always shows the current
        ' state of div.
        If ID = 0 Then
            ' A new own partition is made on first use and whenever TipoRap differs from the kept
            ' one's type. With the same type it is reused, so its edits survive hiding and
            ' re-showing the form.
            If divProprio Is Nothing OrElse divProprio.Tipo <> TipoRap Then divProprio = New ClsDivisorio(TipoRap)
            div = divProprio
        Else
            ' The entry of Prog.calcoli(TipoRap) at ID is cast with DirectCast, which throws if
            ' that entry is not a ClsDivisorio.
            div = DirectCast(Prog.calcoli(TipoRap)(ID), ClsDivisorio)
        End If
        ' The two branches differ only in the image list (imlPiccoleG or imlPiccoleD), the main
        ' picture and the captions of element rows 0 and 1.
        If div.tipo = 0 Or div.tipo = 8 Then
            picDivInt.Image = My.Resources.neutraGirata
            With GrdElem
                .Rows(0).Cells(0).Value = imlPiccoleG.Images(0)
                ' Rows 0 and 1 both get image 0, then row n + 1 gets image n, up to row 9 with
                ' image 8.
                For i = 0 To 8
                    .Rows(i + 1).Cells(0).Value = imlPiccoleG.Images(i)
                Next
                .Rows(0).Cells(.Columns("colAggAdd").index).Value = "Inserisci lato superiore"
                .Rows(1).Cells(.Columns("colAggAdd").index).Value = "Inserisci lato inferiore"
            End With
            With GrdLati
                For i = 1 To 4
                    ' Side rows 0 to 3 take images 9 to 12.
                    .Rows(i - 1).Cells(0).Value = imlPiccoleG.Images(i + 8)
                Next
            End With
            With GrdDnfw
                For i = 1 To 12
                    ' Path rows 0 to 11 take images 14 to 25, in both GrdDnfw and GrdKij.
                    .Rows(i - 1).Cells(0).Value = imlPiccoleG.Images(i + 13)
                Next
            End With
            With GrdKij
                For i = 1 To 12
                    .Rows(i - 1).Cells(0).Value = imlPiccoleG.Images(i + 13)
                Next
            End With
            With grdRij
                For i = 1 To 13
                    ' Row 0 (direct) takes image 13, and rows 1 to 12 take images 14 to 25, the
                    ' same picture as the matching path in GrdDnfw and GrdKij.
                    .Rows(i - 1).Cells(0).Value = imlPiccoleG.Images(i + 12)
                Next
            End With
        Else
            picDivInt.Image = My.Resources.neutraDritta
            With GrdElem
                .Rows(0).Cells(0).Value = imlPiccoleD.Images(0)
                For i = 0 To 8
                    .Rows(i + 1).Cells(0).Value = imlPiccoleD.Images(i)
                Next
                ' For types other than 0 and 8, the two sides are labelled emittente and ricevente
                ' instead of superiore and inferiore.
                .Rows(0).Cells(.Columns("colAggAdd").index).Value = "Inserisci lato emittente"
                .Rows(1).Cells(.Columns("colAggAdd").index).Value = "Inserisci lato ricevente"
            End With
            With GrdLati
                For i = 1 To 4
                    .Rows(i - 1).Cells(0).Value = imlPiccoleD.Images(i + 8)
                Next
            End With
            With GrdDnfw
                For i = 1 To 12
                    .Rows(i - 1).Cells(0).Value = imlPiccoleD.Images(i + 13)
                Next
            End With
            With GrdKij
                For i = 1 To 12
                    .Rows(i - 1).Cells(0).Value = imlPiccoleD.Images(i + 13)
                Next
            End With
            With grdRij
                For i = 1 To 13
                    .Rows(i - 1).Cells(0).Value = imlPiccoleD.Images(i + 12)
                Next
            End With
        End If

        ' Carica reads div, so it must run after div is chosen above.
        Carica()
        BeginInvoke(New MethodInvoker(Sub() bCaricato = False))
    End Sub

    Private Sub Carica()

        With div
            txtDescr.Text = .descr
            ' DestUso is 1-based while the combo index is 0-based. DestUso 1 selects the first
            ' item, and DestUso 0 gives -1, which leaves nothing selected.
            cboDestUso.SelectedIndex = .DestUso - 1
            txtVol.Text = .Vol.ToString
            txtArea.Text = .par(0).Area(0).ToString

        End With

        ' One AggElem call per GrdElem row, 0 to 9.
        For i = 0 To 9
            AggElem(i)
        Next

        CaricaGiunti()
        CaricaRis()

    End Sub

    Private Sub CaricaGiunti()

        With div
            ' Sides are 1-based in div.giunto, but grid rows are 0-based, so side 1 fills GrdLati
            ' row 0.
            For lato = 1 To 4
                With .giunto(lato)
                    GrdLati.Rows(lato - 1).Cells(2).Value = .Descr
                    GrdLati.Rows(lato - 1).Cells(3).Value = .Lungh
                    ' Only junction types 4 to 9 have S1 and Carico: their cells become editable
                    ' and yellow, and DeltaL shows two decimals. Any other type shows dashes and
                    ' locks those cells white.
                    If .tipo > 3 And .tipo < 10 Then
                        GrdLati.Rows(lato - 1).Cells(4).Value = .S1
                        GrdLati.Rows(lato - 1).Cells(5).Value = .Carico
                        GrdLati.Rows(lato - 1).Cells(6).Value = .DeltaL.ToString("0.00")
                        For i = 4 To 5
                            GrdLati.Rows(lato - 1).Cells(i).ReadOnly = False
                            GrdLati.Rows(lato - 1).Cells(i).Style.BackColor = Color.LightYellow
                        Next
                    Else
                        GrdLati.Rows(lato - 1).Cells(4).Value = "-"
                        GrdLati.Rows(lato - 1).Cells(5).Value = "-"
                        GrdLati.Rows(lato - 1).Cells(6).Value = "-"
                        For i = 4 To 5
                            GrdLati.Rows(lato - 1).Cells(i).ReadOnly = True
                            GrdLati.Rows(lato - 1).Cells(i).Style.BackColor = Color.White
                        Next
                    End If
                End With
                AggiornaGiunti(lato)
            Next

            'giunti fra lastre
            If .BKijLab > 0 Then
                ' With BKijLab 1, 2 or 3, the matching radio button is checked. A value above 3
                ' checks RbtGiuntiMis but none of the three.
                RbtGiuntiMis.Checked = True
                Select Case .BKijLab
                    Case 1
                        RbtLabKij.Checked = True
                    Case 2
                        RbtLabDvij.Checked = True
                    Case 3
                        RbtLabDnfij.Checked = True
                End Select
            Else
                ' At 0 or below, the option is cleared and PnlDnfij is hidden.
                RbtGiuntiMis.Checked = False
                PnlDnfij.Visible = False
            End If
        End With

    End Sub

    Private Sub FrmDivInt_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        bLoading = False
    End Sub

    Private Sub TxtDescr_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescr.TextChanged
        ' Runs on every change. Carica setting txtDescr.Text also raises this handler, so loading
        ' stores the trimmed description back into div.
        div.descr = Trim(txtDescr.Text)
    End Sub
End Class
