' Computes a single-number level for a floor arrangement as the energetic sum of a direct path and
' flanking paths across junctions, along with its uncertainty. CalcIndice drives the work. It
' clears the flanking levels and checks the main structure. It then fills mLij either from
' measured Lnfw values or from Kij, which CalcKij derives from junction coefficients when BKijLab
' is 0, and sums the 10^(L/10) terms into mIndice. CalcIncertezza then turns each path's share of
' that sum into the coefficients mC and the combined uncertainty mULw. mTipo, fixed at
' construction, selects which element and which paths are used throughout.
Imports System.Math

Public Class ClsCalpestio
    Inherits ClsRap
    'struttura su cui si basa la soluzione
    Private mTipo As Byte ' 0=Lrw-class III; 1=Rw
    ''' <summary>
    ''' Index 0 is the main element for mTipo 0 and index 2 for mTipo 1. For junction i, elements i
    ''' and i+4 are paired in CalcKij, and i+4 is the flanking element in CalcLij.
    ''' </summary>
    Public par(8) As it.zenvozo.base.ClsParete 'struttura orizzontale, potenziali strutture verticali
    ''' <summary>
    ''' A slot counts as present in CalcIncertezza unless its DeltaLw (or DeltaRw), MassaSup and
    ''' descr are all empty.
    ''' </summary>
    Public strAdd(9) As it.zenvozo.base.ClsParete 'Lrw; s1/s2; s3/s4(in caso di orizz.); (in caso di vert.1,2,4,5; Rw; 6,3); bombato/scatolare;sottopav
    ''' <summary>
    ''' Only slots 1 to 4 are created and used; slot 0 stays Nothing.
    ''' </summary>
    Public giunto(4) As ClsGiunto
    ''' <summary>
    ''' 3 takes flanking levels from Lnfw, 0 computes Kij from the junction coefficients, and any
    ''' other value uses Kij as written through the property.
    ''' </summary>
    Public BKijLab As Byte
    ''' <summary>
    ''' Log10 mass ratios per junction and path, filled by CalcKij and exposed by the default
    ''' property M.
    ''' </summary>
    Private mM(4, 3) As Double
    Private mKij(4, 3) As Double
    ''' <summary>
    ''' Row 0, column 0 holds the direct level; rows 1 to 4 in column 3 hold flanking levels for
    ''' mTipo 0, and row 2, columns 1 and 2 hold them for mTipo 1.
    ''' </summary>
    Private mLij(4, 3) As Double 'trasmissione laterale
    ''' <summary>
    ''' Read only by CalcLijLab, with the same index layout as mLij.
    ''' </summary>
    Public Lnfw(4, 3) As Double 'fisso nella prova ma aleatoro
    Private mULw As Double
    Private mC(15) As Double
    ''' <summary>
    ''' Each coefficient is a path's share 10^(L/10)/Rapp of the same energy sum CalcIndice used, so
    ''' it must run after mLij is final, as CalcIndice ensures.
    ''' </summary>
    Private Sub CalcIncertezza()
        Dim Rapp As Double
        Dim i As Integer
        If mTipo = 1 Then
            ' Same sum that CalcIndice builds; for mTipo 1 the direct path is left out.
            Rapp = Exp(mLij(2, 1) * Math.Log(10) / 10) + Exp(mLij(2, 2) * Math.Log(10) / 10)
        Else
            Rapp = Exp(mLij(0, 0) * Math.Log(10) / 10)
            For i = 1 To 4
                Rapp += Exp(mLij(i, 3) * Math.Log(10) / 10)
            Next
        End If

        ' Clearing is needed because the branches below set only some slots; for mTipo 1, slots 2,
        ' 6, 7, 10, 11, 14 and 15 stay 0.
        For i = 0 To 15
            mC(i) = 0
        Next
        mC(0) = 1
        If Not (strAdd(0).acu.DeltaLw = 0 And strAdd(0).acu.MassaSup = 0 And strAdd(0).descr = "") Then mC(1) = -1

        If mTipo = 0 Then
            If Not (strAdd(9).acu.DeltaLw = 0 And strAdd(9).acu.MassaSup = 0 And strAdd(9).descr = "") Then
                mC(2) = -Exp(mLij(0, 0) * Math.Log(10) / 10)
                ' Halved when a covering is present, matching the half weight strAdd(9) gets in
                ' the direct level in that case.
                If strAdd(0).acu.DeltaLw > 0 Then mC(2) = 0.5 * mC(2)
                mC(2) = mC(2) / Rapp
            End If
        End If

        If mTipo = 1 Then
            ' Example: flanking levels 60 and 57 dB give shares 0.666 and 0.334, so C(3) = 0.5,
            ' C(4) = -0.333 and C(5) = -0.167.
            mC(3) = 0.5 * (Exp(mLij(2, 1) * Math.Log(10) / 10) + Exp(mLij(2, 2) * Math.Log(10) / 10))
            mC(3) = mC(3) / Rapp
            mC(4) = -0.5 * Exp(mLij(2, 1) * Math.Log(10) / 10) / Rapp
            mC(5) = -0.5 * Exp(mLij(2, 2) * Math.Log(10) / 10) / Rapp
        Else
            For i = 1 To 4
                mC(3) += 0.5 * Exp(mLij(i, 3) * Math.Log(10) / 10)
            Next
            mC(3) = mC(3) / Rapp
            For i = 1 To 4
                mC(3 + i) = -0.5 * Exp(mLij(i, 3) * Math.Log(10) / 10) / Rapp
            Next
        End If

        If mTipo = 1 Then
            If Not (strAdd(6).acu.DeltaRw = 0 And strAdd(6).acu.MassaSup = 0 And strAdd(6).descr = "") Then
                mC(8) = -Exp(mLij(2, 1) * Math.Log(10) / 10)
                If strAdd(2).acu.DeltaLw > 0 Then mC(8) = 0.5 * mC(8)
                mC(8) = mC(8) / Rapp
            End If
            ' C(9) is the share of strAdd(9), the lining on the second path.
            If Not (strAdd(9).acu.DeltaRw = 0 And strAdd(9).acu.MassaSup = 0 And strAdd(9).descr = "") Then
                mC(9) = -Exp(mLij(2, 2) * Math.Log(10) / 10)
                If strAdd(2).acu.DeltaLw > 0 Then mC(9) = 0.5 * mC(9)
                mC(9) = mC(9) / Rapp
            End If
        Else
            For i = 1 To 4
                ' Lining slots 5 to 8 belong to junctions 1 to 4 and fill C(8) to C(11).
                If Not (strAdd(4 + i).acu.DeltaRw = 0 And strAdd(4 + i).acu.MassaSup = 0 And strAdd(4 + i).descr = "") Then
                    mC(7 + i) = -Exp(mLij(i, 3) * Math.Log(10) / 10)
                    If strAdd(0).acu.DeltaLw > 0 Then mC(7 + i) = 0.5 * mC(7 + i)
                    mC(7 + i) = mC(7 + i) / Rapp
                End If
            Next
        End If

        If mTipo = 1 Then
            mC(12) = -Exp(mLij(2, 1) * Math.Log(10) / 10) / Rapp
            mC(13) = -Exp(mLij(2, 2) * Math.Log(10) / 10) / Rapp
        Else
            For i = 1 To 4
                mC(11 + i) = -Exp(mLij(i, 3) * Math.Log(10) / 10) / Rapp
            Next
        End If


        ' A constant term 0.64 plus each coefficient squared and weighted by 4; with only C(0) = 1
        ' set, ULw = sqrt(4.64), about 2.15.
        mULw = 0.64
        For i = 0 To 15
            mULw += 4 * mC(i) * mC(i)
        Next
        mULw = Math.Sqrt(mULw)
    End Sub
    ''' <summary>
    ''' Results are not copied; the clone recomputes them on CalcIndice. Lnfw row and column 0 are
    ''' not copied.
    ''' </summary>
    Public Function Clone() As ClsCalpestio
        ' The constructor fills every array slot, and the loops below replace those slots with
        ' clones.
        Dim cpl As New ClsCalpestio(mTipo)
        With cpl
            .descr = descr
            .Mui = Mui
            .BKijLab = BKijLab
            For i = 0 To 8
                .par(i) = par(i).Clone
            Next
            For i = 0 To 9
                .strAdd(i) = strAdd(i).Clone
            Next
            For i = 1 To 4
                .giunto(i) = giunto(i).Clone
            Next
            For i = 1 To 4
                For j = 1 To 3
                    .Lnfw(i, j) = Lnfw(i, j)
                    .Kij(i, j) = mKij(i, j)
                Next
            Next
            ' Assigned through the property so the clone's mIndiceRif is set as well.
            .DestUso = mDestUso
        End With
        Return cpl
    End Function
    Public Overrides Property DestUso As Byte
        Get
            Return mDestUso
        End Get
        Set(value As Byte)
            mDestUso = value
            ' Values outside 1 to 5 leave mIndiceRif as it was.
            Select Case mDestUso
                Case 1, 2
                    mIndiceRif = 63 'LnTw
                Case 3
                    mIndiceRif = 55
                Case 4
                    mIndiceRif = 58 'LnAw-9
                Case 5
                    mIndiceRif = 58 'LnAw-18
            End Select
        End Set
    End Property
    ''' <summary>
    ''' Every par and strAdd slot gets an empty wall object so the calculations can read acu and
    ''' MassaSup before any data is loaded.
    ''' </summary>
    Public Sub New(tipo As Byte)
        mTipo = tipo
        For i As Integer = 0 To 8
            par(i) = New it.zenvozo.base.ClsParete(Nothing)
            strAdd(i) = New it.zenvozo.base.ClsParete(Nothing)
        Next
        strAdd(9) = New it.zenvozo.base.ClsParete(Nothing)
        For i As Integer = 1 To 4
            giunto(i) = New ClsGiunto
        Next

    End Sub
    Default Public ReadOnly Property M(Index1 As Integer, Index2 As Integer) As Double
        Get
            Return mM(Index1, Index2)
        End Get
    End Property
    Public ReadOnly Property C(Index As Integer) As Double
        Get
            Return mC(Index)
        End Get
    End Property
    Public ReadOnly Property ULw As Double
        Get
            Return mULw
        End Get
    End Property
    ''' <summary>
    ''' Writes take effect only when BKijLab is neither 0 nor 3, since CalcKij overwrites them and
    ''' CalcLijLab ignores them.
    ''' </summary>
    Public Property Kij(Index1 As Integer, Index2 As Integer) As Double
        Get
            Return mKij(Index1, Index2)
        End Get
        Set(value As Double)
            mKij(Index1, Index2) = value
        End Set
    End Property
    Public ReadOnly Property Lij(Index As Integer, Index1 As Integer) As Double
        Get
            Return mLij(Index, Index1)
        End Get
    End Property
    Public Overrides Sub CalcIndice()
        Dim rapp As Double

        ' An early exit below leaves these levels at 0 and keeps mIndice and mC from the previous
        ' run.
        For i As Integer = 1 To 4
            For j As Integer = 1 To 3
                mLij(i, j) = 0
            Next
        Next
        If mTipo = 1 Then
            If par(2).MassaSup = 0 Then Exit Sub
            If par(2).Area(0) = 0 Then Exit Sub
        Else
            If par(0).MassaSup = 0 Then Exit Sub
            If par(0).Area(0) = 0 Then Exit Sub
        End If
        If BKijLab = 3 Then
            CalcLijLab()
        Else
            If BKijLab = 0 Then CalcKij()
            CalcLij()
        End If

        ' The lining strAdd(9) counts fully only without a floor covering, otherwise at half its
        ' DeltaLw; for example Lnw 80, covering 20 and lining 10 give 80 - 20 - 5 = 55.
        mLij(0, 0) = par(0).acu.Lnw - strAdd(0).acu.DeltaLw
        If strAdd(0).acu.DeltaLw = 0 Then
            mLij(0, 0) -= strAdd(9).acu.DeltaLw
        Else
            mLij(0, 0) -= 0.5 * strAdd(9).acu.DeltaLw
        End If
        ' For mTipo 1 the direct level is computed but not included in the sum.
        If mTipo = 1 Then
            rapp = 0
            For i As Integer = 1 To 2
                rapp += Exp(mLij(2, i) * Math.Log(10) / 10)
            Next
        Else
            rapp = Exp(mLij(0, 0) * Math.Log(10) / 10)
            For i As Integer = 1 To 4
                rapp += Exp(mLij(i, 3) * Math.Log(10) / 10)
            Next
        End If
        ' Energetic sum: levels 60 and 57 dB give 10·log10(10^6 + 10^5.7), about 61.8 dB.
        mIndice = 10 * Math.Log10(rapp)
        CalcIncertezza()
    End Sub
    ''' <summary>
    ''' Scales each measured level by the element size: Lij = Lnfw - 10·log10(4.5·S / (10·l)). With
    ''' S = 20 and l = 4 the ratio is 2.25, so 3.5 dB is subtracted. A zero length makes the ratio
    ''' infinite, so the level becomes -Infinity and that path adds nothing to the sum.
    ''' </summary>
    Private Sub CalcLijLab()
        Dim fattSDif As Double = 10
        Dim alfaSEstr As Double = 4.5
        Dim Alfas As Double

        Alfas = alfaSEstr
        'altro tipo di verifica-vedi parete
        If mTipo = 1 Then
            For j As Integer = 1 To 2
                mLij(2, j) = Lnfw(2, j) - 10 * Math.Log10(Alfas * par(2).Area(0) / (giunto(2).Lungh * fattSDif))
            Next
        Else
            For i As Integer = 1 To 4
                mLij(i, 3) = Lnfw(i, 3) - 10 * Math.Log10(Alfas * par(0).Area(0) / (giunto(i).Lungh * fattSDif))
            Next
        End If
    End Sub

    ''' <summary>
    ''' Lij is the floor level after its covering, plus half the Rw difference between the main and
    ''' flanking element, minus Kij and 10·log10(S/l), then minus the flanking lining. Example: 78 +
    ''' (54 - 50)/2 - 10 - 10·log10(20/4) gives about 63.0. A zero junction length sets the path to
    ''' 0.
    ''' </summary>
    Private Sub CalcLij()
        Dim lwpv As Double

        If mTipo = 1 Then
            lwpv = par(2).acu.Lnw - strAdd(2).acu.DeltaLw
            If giunto(2).Lungh > 0 Then
                mLij(2, 1) = lwpv + (par(2).acu.Rw - par(6).acu.Rw) / 2 - mKij(2, 1) - 10 * Math.Log10(par(2).Area(0) / giunto(2).Lungh)
                mLij(2, 2) = lwpv + (par(2).acu.Rw - par(0).acu.Rw) / 2 - mKij(2, 2) - 10 * Math.Log10(par(2).Area(0) / giunto(2).Lungh)
                ' Linings count fully only when neither strAdd(0) nor strAdd(2) reduces the floor
                ' level.
                If strAdd(0).acu.DeltaLw + strAdd(2).acu.DeltaLw = 0 Then
                    mLij(2, 1) -= strAdd(6).acu.DeltaRw
                    mLij(2, 2) -= strAdd(9).acu.DeltaRw
                Else
                    mLij(2, 1) -= 0.5 * strAdd(6).acu.DeltaRw
                    mLij(2, 2) -= 0.5 * strAdd(9).acu.DeltaRw
                End If
            Else
                For i As Integer = 1 To 2
                    mLij(2, i) = 0
                Next
            End If
        Else
            lwpv = par(0).acu.Lnw - strAdd(0).acu.DeltaLw
            For i As Integer = 1 To 4
                If giunto(i).Lungh > 0 Then
                    mLij(i, 3) = lwpv + (par(0).acu.Rw - par(i + 4).acu.Rw) / 2 - mKij(i, 3) - 10 * Math.Log10(par(0).Area(0) / giunto(i).Lungh)
                    If strAdd(0).acu.DeltaLw + strAdd(2).acu.DeltaLw = 0 Then
                        mLij(i, 3) -= strAdd(4 + i).acu.DeltaRw
                    Else
                        mLij(i, 3) -= 0.5 * strAdd(4 + i).acu.DeltaRw
                    End If
                Else
                    mLij(i, 3) = 0
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' For every junction 1 to 4 and path 1 to 3, picks a log10 mass ratio by tipoM, then Kij = c0
    ''' + c1·M + c2·M² + cAbs·|M|, plus nrDeltaL·DeltaL when nrDeltaL is positive. Example: c0 = 5,
    ''' c1 = 10 and M = log10(2), about 0.301, give about 8.0.
    ''' </summary>
    Private Sub CalcKij()
        For i As Integer = 1 To 4
            For j As Integer = 1 To 3
                With giunto(i)(j)
                    Select Case .tipoM
                        Case 0
                            ' When the checked mass is zero, mM keeps its value from an earlier
                            ' call.
                            If par(i).MassaSup > 0 Then mM(i, j) = Math.Log10(par(0).MassaSup / par(i).MassaSup)
                        Case 1
                            If par(i + 4).MassaSup > 0 Then mM(i, j) = Math.Log10(par(i + 4).MassaSup / par(0).MassaSup)
                        Case 2
                            If par(i).MassaSup > 0 Then mM(i, j) = Math.Log10(par(i).MassaSup / par(0).MassaSup)
                        Case 3
                            If par(i + 4).MassaSup * par(i).MassaSup > 0 Then mM(i, j) = Math.Log10(par(i + 4).MassaSup / par(i).MassaSup)
                        Case Else
                            mM(i, j) = 0
                    End Select
                    mKij(i, j) = .c0 + .c1 * mM(i, j) + .c2 * mM(i, j) ^ 2 + .cAbs * Math.Abs(mM(i, j))
                    If .nrDeltaL > 0 Then mKij(i, j) += .nrDeltaL * giunto(i).DeltaL
                    ' A limit at or beyond ±100 means that side is not clamped.
                    If .min > -100 Then If mKij(i, j) < .min Then mKij(i, j) = .min
                    If .max < 100 Then If mKij(i, j) > .max Then mKij(i, j) = .max

                End With
            Next
        Next
    End Sub
    ''' <summary>
    ''' Set only by the constructor.
    ''' </summary>
    Public ReadOnly Property Tipo As Byte
        Get
            Return mTipo
        End Get
    End Property
End Class
