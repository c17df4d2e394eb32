' Loads a floor (ClsCalpestio) into this MDI child form, which edits it. Each time the form is
' activated or shown again, it picks the floor to work on, lays out the grids for that floor's
' Tipo and fills the controls. Activation sets the shared field calp, either to the form's own
' floor (ID 0) or to the project's entry. InitGrd then rebuilds the element, side and path grids
' from calp.Tipo, and Carica copies the description, use, area and elements into the controls. The
' bCaricato flag links VisibleChanged and Activated, so that a single show loads only once.
Imports it.zenvozo.base
Imports it.zenvozo.telsatix

Partial Public Class FrmCalpestio
    Inherits System.Windows.Forms.Form

    Dim elem As New ClsParete()

    Dim giunto As New ClsGiunto


    Public Sub New()
        InitializeComponent()
        ZenvozoForm.ColForm(Me, My.Resources.dalsanix, ApplCol)
        Me.MdiParent = FrmMainEcho
        Me.Size = FrmMainEcho.MisuraInt
        txtTitolo.BackColor = ApplCol.colDett
        txtDescrDett.BackColor = ApplCol.colDett
    End Sub


    Private Sub InitGrd()
        ' Without a floor there is nothing to lay out, and the grids are left as they were, not
        ' cleared.
        If calp Is Nothing Then Exit Sub
        ' All five grids are emptied first, so a rebuild on each activation never stacks rows onto
        ' the previous layout.
        GrdElem.Rows.Clear()
        GrdLati.Rows.Clear()
        GrdLij.Rows.Clear()
        GrdLnfw.Rows.Clear()
        GrdKij.Rows.Clear()
        ' Tipo 1 uses the imlPiccoleD images and three element rows (S, 1 and 2); any other Tipo
        ' uses imlPiccoleG and six rows.
        If calp.Tipo = 1 Then
            With GrdElem
                .Rows.Add(3)
                For i As Integer = 0 To 2
                    ' Row S locks and whitens column 9, while the numbered rows lock columns 5 and
                    ' 8 instead.
                    If i = 0 Then
                        .Rows(0).HeaderCell.Value = "S"
                        .Rows(0).Cells(9).ReadOnly = True
                        .Rows(0).Cells(9).Style.BackColor = System.Drawing.Color.White
                    Else
                        .Rows(i).HeaderCell.Value = i.ToString
                        .Rows(i).Cells(5).ReadOnly = True
                        .Rows(i).Cells(5).Style.BackColor = System.Drawing.Color.White
                        .Rows(i).Cells(8).ReadOnly = True
                        .Rows(i).Cells(8).Style.BackColor = System.Drawing.Color.White

                    End If
                    ' Row i takes image i, so images 0 to 2 mark rows S, 1 and 2.
                    .Rows(i).Cells(0).Value = Me.imlPiccoleD.Images(i)
                    .Rows(i).Cells(.Columns("colAggPar").Index).Value = "Inserisci elemento"
                    CType(.Rows(i).Cells(.Columns("colAggPar").Index), DataGridViewButtonCell).FlatStyle = FlatStyle.Flat
                    .Rows(i).Cells(.Columns("colAggAdd").Index).Value = "Inserisci"
                    CType(.Rows(i).Cells(.Columns("colAggAdd").Index), DataGridViewButtonCell).FlatStyle = FlatStyle.Flat
                    .Rows(i).Cells(.Columns("colCalcAdd").Index).Value = "Calcola"
                    CType(.Rows(i).Cells(.Columns("colCalcAdd").Index), DataGridViewButtonCell).FlatStyle = FlatStyle.Standard
                Next
            End With


            With GrdLati
                .Rows.Add(1)
                .Rows(0).Cells(1).Value = "Inserisci"
                .Rows(0).Cells(0).Value = Me.imlPiccoleD.Images(3)
            End With

            With GrdLij
                .Rows.Add(2)
                .TopLeftHeaderCell.Value = "Percorso"
                ' Rows S-1 and S-2 sit at indices 0 and 1, and i + 3 gives images 4 and 5; GrdKij
                ' and GrdLnfw repeat the same mapping.
                For i As Integer = 1 To 2
                    .Rows(i - 1).HeaderCell.Value = "S-" + i.ToString
                    .Rows(i - 1).Cells(0).Value = Me.imlPiccoleD.Images(i + 3)
                Next
            End With

            With GrdKij
                .Rows.Add(2)
                .TopLeftHeaderCell.Value = "Percorso"
                For i As Integer = 1 To 2
                    .Rows(i - 1).HeaderCell.Value = "S-" + i.ToString
                    .Rows(i - 1).Cells(0).Value = Me.imlPiccoleD.Images(i + 3)
                Next
            End With

            With GrdLnfw
                .Rows.Add(2)
                For i As Integer = 1 To 2
                    .Rows(i - 1).HeaderCell.Value = "S-" + i.ToString
                    .Rows(i - 1).Cells(0).Value = Me.imlPiccoleD.Images(i + 3)
                Next
            End With
        Else
            With GrdElem
                ' Row 0 is S with the upper-side insert, row 1 is the lower side with no header
                ' text, and rows 2 to 5 are elements 1 to 4.
                .Rows.Add(6)
                .Rows(0).HeaderCell.Value = "S"
                .Rows(0).Cells(.Columns("colAggPar").Index).Value = "Inserisci elemento"
                CType(.Rows(0).Cells(.Columns("colAggPar").Index), DataGridViewButtonCell).FlatStyle = FlatStyle.Flat
                CType(.Rows(0).Cells(.Columns("colAggAdd").Index), DataGridViewButtonCell).FlatStyle = FlatStyle.Flat
                .Rows(0).Cells(.Columns("colCalcAdd").Index).Value = "Calcola"
                CType(.Rows(0).Cells(.Columns("colCalcAdd").Index), DataGridViewButtonCell).FlatStyle = FlatStyle.Standard

                ' Row 1 gets no element-insert label, and its colAggPar cell stays white whether
                ' selected or not.
                CType(.Rows(1).Cells(.Columns("colAggPar").Index), DataGridViewButtonCell).FlatStyle = FlatStyle.Flat
                CType(.Rows(1).Cells(.Columns("colAggPar").Index), DataGridViewButtonCell).Style.BackColor = Color.White
                CType(.Rows(1).Cells(.Columns("colAggPar").Index), DataGridViewButtonCell).Style.SelectionBackColor = Color.White

                CType(.Rows(1).Cells(.Columns("colAggAdd").Index), DataGridViewButtonCell).FlatStyle = FlatStyle.Flat
                .Rows(1).Cells(.Columns("colCalcAdd").Index).Value = "Calcola"
                CType(.Rows(1).Cells(.Columns("colCalcAdd").Index), DataGridViewButtonCell).FlatStyle = FlatStyle.Standard


                ' Columns 2 to 6 of the lower-side row are locked, and column 9 of both side rows
                ' below it.
                For i As Integer = 2 To 6
                    .Rows(1).Cells(i).ReadOnly = True
                    .Rows(1).Cells(i).Style.BackColor = Color.White
                Next
                .Rows(0).Cells(9).ReadOnly = True
                .Rows(1).Cells(9).ReadOnly = True
                .Rows(0).Cells(9).Style.BackColor = Color.White
                .Rows(1).Cells(9).Style.BackColor = Color.White

                .Rows(0).Cells(.Columns("colAggAdd").Index).Value = "Inserisci lato superiore"
                .Rows(1).Cells(.Columns("colAggAdd").Index).Value = "Inserisci lato inferiore"
                ' Both side rows share image 0 of imlPiccoleG.
                .Rows(0).Cells(0).Value = Me.imlPiccoleG.Images(0)
                .Rows(1).Cells(0).Value = Me.imlPiccoleG.Images(0)
                ' i runs from 1 to 4 over rows i + 1, with header i and image i; for example, i =
                ' 3 fills row 4 with header "3" and image 3.
                For i As Integer = 1 To 4
                    .Rows(i + 1).HeaderCell.Value = i.ToString
                    .Rows(i + 1).Cells(.Columns("colAggPar").Index).Value = "Inserisci elemento"
                    CType(.Rows(i + 1).Cells(.Columns("colAggPar").Index), DataGridViewButtonCell).FlatStyle = FlatStyle.Flat
                    .Rows(i + 1).Cells(.Columns("colAggAdd").Index).Value = "Inserisci"
                    CType(.Rows(i + 1).Cells(.Columns("colAggAdd").Index), DataGridViewButtonCell).FlatStyle = FlatStyle.Flat
                    .Rows(i + 1).Cells(.Columns("colCalcAdd").Index).Value = "Calcola"
                    CType(.Rows(i + 1).Cells(.Columns("colCalcAdd").Index), DataGridViewButtonCell).FlatStyle = FlatStyle.Standard
                    .Rows(i + 1).Cells(0).Value = Me.imlPiccoleG.Images(i)
                    .Rows(i + 1).Cells(5).ReadOnly = True
                    .Rows(i + 1).Cells(8).ReadOnly = True
                    .Rows(i + 1).Cells(5).Style.BackColor = Color.White
                    .Rows(i + 1).Cells(8).Style.BackColor = Color.White

                Next
            End With

            With GrdLati
                .Rows.Add(4)
                ' Side rows S-1 to S-4 take images i + 4, that is 5 to 8.
                For i As Integer = 1 To 4
                    .Rows(i - 1).HeaderCell.Value = "S-" + i.ToString
                    .Rows(i - 1).Cells(1).Value = "Inserisci"
                    .Rows(i - 1).Cells(0).Value = Me.imlPiccoleG.Images(i + 4)
                Next

            End With

            ' A "Diretto" row at index 0 with image 0 comes first, then S-1 to S-4 at indices 1 to
            ' 4 with images 9 to 12 (i + 8); GrdLnfw and GrdKij have no Diretto row, so their S-i
            ' sits at index i - 1.
            With GrdLij
                .Rows.Add(5)
                .TopLeftHeaderCell.Value = "Percorso"
                .Rows(0).HeaderCell.Value = "Diretto"
                .Rows(0).Cells(0).Value = Me.imlPiccoleG.Images(0)
                For i As Integer = 1 To 4
                    .Rows(i).HeaderCell.Value = "S-" + i.ToString
                    .Rows(i).Cells(0).Value = Me.imlPiccoleG.Images(i + 8)
                Next
            End With

            With GrdLnfw
                .Rows.Add(4)
                For i As Integer = 1 To 4
                    .Rows(i - 1).HeaderCell.Value = "S-" + i.ToString
                    .Rows(i - 1).Cells(0).Value = Me.imlPiccoleG.Images(i + 8)
                Next

            End With

            With GrdKij
                .Rows.Add(4)
                For i As Integer = 1 To 4
                    .Rows(i - 1).HeaderCell.Value = "S-" + i.ToString
                    .Rows(i - 1).Cells(0).Value = Me.imlPiccoleG.Images(i + 8)
                Next
            End With
        End If

    End Sub
    Private Sub TabCalp_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tabCalp.SelectedIndexChanged
        ' The divider picture follows Tipo on every tab change: Tipo 0 shows neutraGirata and any
        ' other Tipo shows neutraDritta, as on activation.
        If calp.Tipo = 0 Then
            Me.picDivInt.Image = My.Resources.neutraGirata
        Else
            Me.picDivInt.Image = My.Resources.neutraDritta
        End If
        ' CaricaRis runs whenever tab index 2 becomes selected, in addition to the call at the end
        ' of Carica.
        If tabCalp.SelectedIndex = 2 Then
            CaricaRis()
        End If
    End Sub

    Private bCaricato As Boolean
    ''' <summary>The floor of the menu Calcoli su singoli elementi (ID 0), kept apart from the project's.</summary>
    Private calpPropria As ClsCalpestio
    ''' <summary>
    ''' Mono raises no Activated when an MDI child that was hidden (PulisciForm, FrmRap's Modifica)
    ''' is shown again, so showing it loads the calculation asked for as activating does. One show
    ''' raises VisibleChanged twice under Mono, and Activated too at times: bCaricato, set from the
    ''' load till the show is over, lets only the first of them load it.
    ''' </summary>
    Private Sub FrmCalpestio_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        ' Hiding also raises VisibleChanged, and only the change to visible leads to a load.
        If Visible Then FrmCalpestio_Activated(sender, e)
    End Sub
    ''' <summary>
    ''' Runs on every activation, including switching back to this MDI child, so the grids are
    ''' cleared and rebuilt from the stored ClsCalpestio each time. With ID = 0 (menu Calcoli su
    ''' singoli elementi) the form works on a floor of its own, of the type chosen in FrmTipoCalp,
    ''' never on the project's one shown last.
    ''' </summary>
    Private Sub FrmCalpestio_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' The flag is set before anything loads, so the second VisibleChanged and any Activated
        ' raised by the same show return here.
        If bCaricato Then Return
        bCaricato = True
        If ID = 0 Then
            ' The form's own floor is kept across activations and is replaced only when it is
            ' missing or when FrmTipoCalp now asks for another type; for example, a stored Tipo 1
            ' with TipoCalp 0 makes a fresh ClsCalpestio(0).
            If calpPropria Is Nothing OrElse calpPropria.Tipo <> FrmTipoCalp.TipoCalp Then calpPropria = New ClsCalpestio(FrmTipoCalp.TipoCalp)
            calp = calpPropria
        Else
            ' Project floors are looked up by report type and then by ID, and CType throws
            ' InvalidCastException if that entry is not a ClsCalpestio.
            calp = CType(Prog.calcoli(TipoRap)(ID), ClsCalpestio)
        End If
        If calp.Tipo = 0 Then
            Me.picDivInt.Image = My.Resources.neutraGirata
        Else
            Me.picDivInt.Image = My.Resources.neutraDritta
        End If
        ' The grids are rebuilt before Carica fills the controls, so each activation starts from a
        ' fresh layout.
        InitGrd()
        Carica()
        ' The reset is posted to the form's message loop rather than done here, so the events this
        ' show has already queued still find bCaricato set and skip the load.
        BeginInvoke(New MethodInvoker(Sub() bCaricato = False))

    End Sub
    Private Sub Carica()
        txtDescr.Text = calp.descr
        ' DestUso counts from 1 while the combo counts from 0, so DestUso 2 selects item 1;
        ' DestUso 0 gives -1, which leaves no item selected.
        cboDestUso.SelectedIndex = calp.DestUso - 1
        ' The area shown is the first Area value of par(2) for Tipo 1 and of par(0) for any other
        ' Tipo.
        If calp.Tipo = 1 Then
            txtArea.Text = calp.par(2).Area(0).ToString
        Else
            txtArea.Text = calp.par(0).Area(0).ToString
        End If

        ' AggElem is called for indices 0 to 9, ten calls whatever the Tipo, before CaricaGiunti
        ' and CaricaRis.
        For i As Integer = 0 To 9
            AggElem(i)
        Next
        CaricaGiunti()
        CaricaRis()
    End Sub
End Class
