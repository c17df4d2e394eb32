Imports it.zenvozo.Base

Public Class FrmClassificazione

    Public IDelem As Int32

    ''' <summary>
    ''' Mono raises no Activated when an MDI child that was hidden (PulisciForm, a detail form's OK)
    ''' is shown again, so showing it reloads it as activating does.
    ''' </summary>
    Private Sub FrmClassificazione_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Visible Then FrmClass_Activated(sender, e)
    End Sub
    ''' <summary>
    ''' Every activation recomputes and redraws all classes from Prog, so the grid and overall label
    ''' follow any changes made while the form was inactive.
    ''' </summary>
    Private Sub FrmClass_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        CaricaTot()
    End Sub


    Private Sub FrmClass_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ColForm(Me, My.Resources.dalsanix, ApplCol)
        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().

        Me.MdiParent = FrmMainEcho
        Me.Size = FrmMainEcho.MisuraInt

        lblAvv.BackColor = Color.Yellow

        With grdClasse
            ' Row 0 holds the index values and row 1 the class labels; ScriviClasse writes column
            ' Index-1 of both rows.
            .Rows.Add(2)
            .Rows(0).HeaderCell.Value = "Indice [dB]"
            .Rows(1).HeaderCell.Value = "Classe"
        End With


        ' When TipoCalc is 2 the constructor returns here, so the warning label is not shown even
        ' if Bclass is 1.
        If Prog.TipoCalc = 2 Then
            Exit Sub
        End If

        If Prog.Bclass = 1 Then
            lblAvv.Visible = True
        End If

    End Sub

    Public Sub CaricaTot()


        ' Index 9 also passes through Carica, but ScriviClasse's Index > 8 guard drops it.
        For Index = 0 To 9
            Call Carica(Index)
        Next Index

    End Sub

    Public Sub Carica(ByVal Index As Int32)

        ' CalcClasse runs on every call, so one CaricaTot recomputes ten times.
        Prog.CalcClasse()
        ' Indices 0 and 2 both write the column for 2, and 6 and 8 both write the column for 6;
        ' mapping 0 to 2 keeps ScriviClasse from addressing column -1.
        Select Case Index
            Case 2
                Call ScriviClasse(2)
            Case 0
                Call ScriviClasse(2)
            Case 6
                Call ScriviClasse(6)
            Case 8
                Call ScriviClasse(6)
            Case Else
                Call ScriviClasse(Index)
        End Select
    End Sub

    Private Sub ScriviClasse(ByVal Index As Integer)
        Dim Scr As String, Col As Color
        If Index > 8 Then Exit Sub


        Scr = ""


        ' For example, index 1 fills the first column and index 7 the seventh.
        grdClasse.Rows(0).Cells(Index - 1).Value = Format(Prog.Req(Index), "0.0")
        Scr = ""
        Col = Color.White
        ' A class value outside 0 to 6 leaves the cell empty with a white background.
        Select Case Prog.Classe(Index)
            Case 0
                Scr = "NP"
            Case 1
                Scr = "I"
                Col = Color.FromArgb(146, 209, 78)
            Case 2
                Scr = "II"
                Col = Color.FromArgb(255, 255, 0)
            Case 3
                Scr = "III"
                Col = Color.FromArgb(253, 193, 0)
            Case 4
                Scr = "IV"
                Col = Color.FromArgb(255, 0, 0)
            Case 5, 6
                Scr = "NC"
                Col = Color.FromArgb(255, 0, 0)
        End Select
        grdClasse.Rows(1).Cells(Index - 1).Value = Scr
        grdClasse.Rows(1).Cells(Index - 1).Style.BackColor = Col

        ' The overall label is rewritten on each call from the same ClasseGl, and here any value
        ' above 4 shows NC in red.
        Select Case Prog.ClasseGl
            Case 0
                Scr = "NP"
                Col = Color.White
            Case 1
                Scr = "I"
                Col = Color.FromArgb(146, 209, 78)
            Case 2
                Scr = "II"
                Col = Color.FromArgb(255, 255, 0)
            Case 3
                Scr = "III"
                Col = Color.FromArgb(253, 193, 0)
            Case 4
                Scr = "IV"
                Col = Color.FromArgb(255, 0, 0)
            Case Else
                Scr = "NC"
                Col = Color.FromArgb(255, 0, 0)
        End Select
        lblClasse.Text = Scr
        lblClasse.BackColor = Col

    End Sub
End Class
