''' <summary>
''' Models a separating element between two rooms: par(0) is the separating wall, par(1..4) and
''' par(5..8) are the first and second flanking walls at the four junctions giunto(1..4), and strAdd
''' holds their added linings, with strAdd(0) and strAdd(9) as the two linings of par(0). CalcIndice
''' fills mRij with the direct path (0,0) and three flanking paths per junction. These come either
''' from junction coupling (CalcKij, then CalcRij) or from lab values in Dnfw (CalcRijLab). It then
''' sums the transmitted energies into Rw and DnTw, and through CalcIncertezza into URw and the
''' terms C. Setting Vol recomputes DnTw from the last Rw.
''' </summary>
Public Class ClsDivisorio
    Inherits ClsRap 'eredita tutto comprese le proprietà per il descrittore. NON SCRIVERLE QUI SOTTO 

    ''' <summary>
    ''' Only CalcRijLab reads this: values 2 and 6 give junctions 1 and 3 a different factor.
    ''' </summary>
    Dim mTipo As Byte
    ''' <summary>
    ''' Slot 9 is set to the same object as par(0) in the constructor, not to a separate wall.
    ''' </summary>
    Public par(9) As it.zenvozo.base.ClsParete
    Public strAdd(9) As it.zenvozo.base.ClsParete
    ''' <summary>
    ''' Slot 0 is never filled; junctions use indices 1 to 4.
    ''' </summary>
    Public giunto(4) As ClsGiunto
    ''' <summary>
    ''' 3 selects lab values from Dnfw, 0 makes CalcIndice compute Kij, any other value uses the Kij
    ''' already stored.
    ''' </summary>
    Public BKijLab As Byte

    ''' <summary>
    ''' Row index is the junction (1 to 4) and column the path (1 to 3); in row 0 only mRij(0,0),
    ''' the direct path, is used.
    ''' </summary>
    Dim mM(4, 3), mKij(4, 3), mRij(4, 3) As Double
    Public Dnfw(4, 3) As Double
    Dim mVol, mRw As Double
    Dim mDnTw As Double
    Dim mURw As Double
    ''' <summary>
    ''' Holds 31 uncertainty terms, each a share of the total transmitted energy.
    ''' </summary>
    Dim mC(30) As Double

    ''' <summary>
    ''' Copies inputs only: mRij, mRw and mURw stay at their defaults in the copy until CalcIndice
    ''' runs on it.
    ''' </summary>
    Public Shadows Function Clone() As ClsDivisorio
        Clone = New ClsDivisorio(mTipo)
        With Clone
            .descr = descr
            .Mui = Mui
            .Vol = mVol
            .BKijLab = BKijLab

            For k = 0 To 8
                .par(k) = par(k).Clone()
            Next

            For k = 0 To 9
                .strAdd(k) = strAdd(k).Clone
            Next

            For k = 1 To 4
                .giunto(k) = giunto(k).Clone
            Next
            For i = 1 To 4
                For j = 1 To 3
                    .Dnfw(i, j) = Dnfw(i, j)
                    .Kij(i, j) = mKij(i, j)
                Next
            Next
            .DestUso = mDestUso
        End With
    End Function
    Public ReadOnly Property Rw As Double
        Get
            Return mRw
        End Get
    End Property
    Public ReadOnly Property DnTw As Double
        Get
            Return mDnTw
        End Get
    End Property

    Public Property Vol As Double
        Get
            Return mVol
        End Get
        Set(ByVal value As Double)
            ' Any volume change immediately refreshes DnTw from the current Rw.
            mVol = value
            CalcDnTw()
        End Set
    End Property

    ''' <summary>
    ''' Worked example: Rw 52, Vol 60, area 10 gives 52 + 10·log10(60/30) = 55.0; zero volume or
    ''' area leaves 0.
    ''' </summary>
    Private Sub CalcDnTw()
        mDnTw = 0
        If mVol * par(0).Area(0) > 0 Then mDnTw = mRw + 10 * Math.Log10(mVol / (3 * par(0).Area(0)))
    End Sub

    Public Overrides Property DestUso As Byte
        Set(ByVal value As Byte)
            mDestUso = value
            ' Values outside 1 to 5 leave mIndiceRif unchanged.
            Select Case mDestUso
                Case 1, 2
                    mIndiceRif = 50 'db   Casa singola/plurifamiliare
                Case 3
                    mIndiceRif = 50 ' Ospedali-Case di cura
                Case 4
                    mIndiceRif = 55 ' Scuole
                Case 5
                    mIndiceRif = 50 'Uffici
            End Select
        End Set
        Get
            Return mDestUso
        End Get
    End Property

    Public Sub New(ByVal tipo As Byte)
        mTipo = tipo
        For k = 0 To 8
            par(k) = New it.zenvozo.base.ClsParete(Nothing)
            strAdd(k) = New it.zenvozo.base.ClsParete(Nothing)
        Next k
        strAdd(9) = New it.zenvozo.base.ClsParete(Nothing)
        ' Writing through par(9) therefore changes par(0).
        par(9) = par(0)
        For k = 1 To 4
            giunto(k) = New ClsGiunto
        Next

    End Sub
    Default Public ReadOnly Property M(ByVal Index1 As Integer, ByVal Index2 As Integer) As Double
        Get
            M = mM(Index1, Index2)
        End Get
    End Property
    Public Property Kij(ByVal Index As Integer, ByVal Index1 As Integer) As Double
        Get
            Return mKij(Index, Index1)
        End Get
        Set(ByVal Value As Double)
            mKij(Index, Index1) = Value
        End Set
    End Property
    Public ReadOnly Property Rij(ByVal Index As Integer, ByVal Index1 As Integer) As Double
        Get
            Return mRij(Index, Index1)
        End Get
    End Property

    Public ReadOnly Property URw As Double
        Get
            Return mURw
        End Get
    End Property
    Private Sub CalcIncertezza()
        Dim K As Double
        ' Exp(-R·ln10/10) equals 10^(-R/10), the transmitted energy fraction of a path; K sums it
        ' over the direct path and all twelve flanking paths.
        K = Math.Exp(-mRij(0, 0) * Math.Log(10) / 10)
        For i = 1 To 4
            For j = 1 To 3
                K = K + Math.Exp(-mRij(i, j) * Math.Log(10) / 10)
            Next
        Next
        'calcolo mC termini d'incertezza combinata
        For i = 0 To 30
            mC(i) = 0
        Next
        ' The separating element's term takes the whole direct path plus half of paths 2 and 3 of
        ' each junction.
        mC(0) = Math.Exp(-mRij(0, 0) * Math.Log(10) / 10)
        For i = 1 To 4
            mC(0) += 0.5 * (Math.Exp(-mRij(i, 2) * Math.Log(10) / 10) + Math.Exp(-mRij(i, 3) * Math.Log(10) / 10))
        Next
        mC(0) = mC(0) / K
        ' Terms 1 to 4 split paths 1 and 2 of junction i, and terms 5 to 8 split paths 1 and 3.
        For i = 1 To 4
            mC(i) = 0.5 * (Math.Exp(-mRij(i, 1) * Math.Log(10) / 10) + Math.Exp(-mRij(i, 2) * Math.Log(10) / 10)) / K
            mC(i + 4) = 0.5 * (Math.Exp(-mRij(i, 1) * Math.Log(10) / 10) + Math.Exp(-mRij(i, 3) * Math.Log(10) / 10)) / K
        Next
        ' A lining counts as present if it has a nonzero DeltaRw or mass, or a description; when
        ' its DeltaRw is below the lining it is paired with, its path shares are halved.
        If ((strAdd(0).acu.DeltaRw <> 0) Or (strAdd(0).acu.MassaSup <> 0) Or (strAdd(0).descr <> "")) Then
            Dim LocR As Double = Math.Exp(-mRij(0, 0) * Math.Log(10) / 10)
            If strAdd(0).acu.DeltaRw < strAdd(9).acu.DeltaRw Then LocR = 0.5 * LocR
            mC(9) = LocR
            For i = 1 To 4
                LocR = Math.Exp(-mRij(i, 3) * Math.Log(10) / 10)
                If strAdd(0).acu.DeltaRw < strAdd(4 + i).acu.DeltaRw Then LocR = 0.5 * LocR
                mC(9) += LocR
            Next
            mC(9) = mC(9) / K
        End If
        If ((strAdd(9).acu.DeltaRw <> 0) Or (strAdd(9).acu.MassaSup <> 0) Or (strAdd(9).descr <> "")) Then
            Dim LocR As Double = Math.Exp(-mRij(0, 0) * Math.Log(10) / 10)
            If strAdd(9).acu.DeltaRw < strAdd(0).acu.DeltaRw Then LocR = 0.5 * LocR
            mC(10) = LocR
            For i = 1 To 4
                LocR = Math.Exp(-mRij(i, 2) * Math.Log(10) / 10)
                If strAdd(9).acu.DeltaRw < strAdd(i).acu.DeltaRw Then LocR = 0.5 * LocR
                mC(10) += LocR
            Next
            mC(10) = mC(10) / K
        End If
        ' Terms 11 to 14 and 15 to 18 cover the linings of the first and second flanking walls,
        ' each over the two paths that lining lies on.
        For i = 1 To 4
            If ((strAdd(i).acu.DeltaRw <> 0) Or (strAdd(i).acu.MassaSup <> 0) Or (strAdd(i).descr <> "")) Then
                Dim LocR As Double = Math.Exp(-mRij(i, 1) * Math.Log(10) / 10)
                If strAdd(i).acu.DeltaRw < strAdd(i + 4).acu.DeltaRw Then LocR = 0.5 * LocR
                mC(10 + i) = LocR
                LocR = Math.Exp(-mRij(i, 2) * Math.Log(10) / 10)
                If strAdd(i).acu.DeltaRw < strAdd(9).acu.DeltaRw Then LocR = 0.5 * LocR
                mC(10 + i) += LocR
                mC(10 + i) = mC(10 + i) / K
            End If
            If ((strAdd(i + 4).acu.DeltaRw <> 0) Or (strAdd(i + 4).acu.MassaSup <> 0) Or (strAdd(i + 4).descr <> "")) Then
                Dim LocR As Double = Math.Exp(-mRij(i, 1) * Math.Log(10) / 10)
                If strAdd(i + 4).acu.DeltaRw < strAdd(i).acu.DeltaRw Then LocR = 0.5 * LocR
                mC(14 + i) = LocR
                LocR = Math.Exp(-mRij(i, 3) * Math.Log(10) / 10)
                If strAdd(i + 4).acu.DeltaRw < strAdd(0).acu.DeltaRw Then LocR = 0.5 * LocR
                mC(14 + i) += LocR
                mC(14 + i) = mC(14 + i) / K
            End If
        Next
        For i = 1 To 4
            For j = 1 To 3
                ' Index 18 + 4·(j−1) + i runs from 19 (i=1, j=1) to 30 (i=4, j=3), one term per
                ' flanking path.
                mC(18 + 4 * (j - 1) + i) = Math.Exp(-mRij(i, j) * Math.Log(10) / 10) / K
            Next
        Next
        'determina incertezza
        mURw = 0.64 ' = 2^2*0.16
        For j = 0 To 30
            mURw += 4 * mC(j) * mC(j)
        Next
        mURw = Math.Sqrt(mURw) 'Incertezza
    End Sub

    ''' <summary>
    ''' Rows 1 to 4 are cleared before anything else, so the early exits leave those paths and Rw at
    ''' zero.
    ''' </summary>
    Public Overrides Sub CalcIndice()
        'calcola l'isolamento acustico degli elementi divisori verticali principali R12 delle 4 giunzioni nei 3 tipi di trasmissione

        Dim TarP As Double

        'inizializzazione dei campi delle matrici e del risultato in db

        For j = 1 To 4
            For i = 1 To 3
                mRij(j, i) = 0.0
            Next
        Next
        mRw = 0.0
        If par(0).MassaSup = 0 Then Exit Sub
        If par(0).Area(0) = 0 Then Exit Sub

        ' Lab mode skips CalcRij entirely, so Kij plays no part there.
        If BKijLab = 3 Then
            CalcRijLab()
        Else
            If BKijLab = 0 Then CalcKij()
            CalcRij()
        End If

        ' Combined lining gain: the larger DeltaRw counts fully and the other at half, e.g. 6 and
        ' 4 give 6 + 2 = 8; on equal values 4 and 4 the else branch gives 2 + 4 = 6.
        If strAdd(0).acu.DeltaRw > strAdd(9).acu.DeltaRw Then TarP = strAdd(0).acu.DeltaRw + strAdd(9).acu.DeltaRw / 2 Else TarP = strAdd(0).acu.DeltaRw / 2 + strAdd(9).acu.DeltaRw
        mRij(0, 0) = par(0).acu.Rw + TarP
        Dim S1 As Double = Math.Exp(-mRij(0, 0) * Math.Log(10) / 10)
        For i = 1 To 4
            For j = 1 To 3
                S1 = S1 + Math.Exp(-mRij(i, j) * Math.Log(10) / 10)
            Next
        Next
        ' Energy sum of all paths, e.g. two paths at 50 dB give −10·log10(2·10^-5) ≈ 47.0.
        mRw = -10 * Math.Log10(S1)
        mIndice = mRw
        ' DnTw is only refreshed here when a volume is set; CalcIncertezza must follow the sum
        ' because it reads the final mRij.
        If mVol > 0 Then CalcDnTw()

        CalcIncertezza()

    End Sub
    ''' <summary>
    ''' TarP here is a fixed 10, not a lining gain. K is 4.5 for every junction unless mTipo is 2 or
    ''' 6, where junctions 1 and 3 take 2.5.
    ''' </summary>
    Private Sub CalcRijLab()
        Dim TarP As Double = 10
        Dim kFactorAng As Double = 4.5
        Dim K, kFactorSeg As Double
        kFactorSeg = 2.5
        K = kFactorAng
        For i = 1 To 4
            If mTipo = 2 Or mTipo = 6 Then
                If (i = 2) Or (i = 4) Then K = kFactorAng Else K = kFactorSeg
            End If
            For j = 1 To 3
                ' Worked example: Dnfw 55, area 10, length 4, K 4.5 gives 55 + 10·log10(45/40) ≈
                ' 55.5.
                mRij(i, j) = Dnfw(i, j) + 10 * Math.Log10(K * par(0).Area(0) / (giunto(i).Lungh * TarP))
            Next
        Next
    End Sub


    ''' <summary>
    ''' Path 1 runs between the two flanking walls, path 2 from par(i) into par(0), path 3 from
    ''' par(0) into par(i+4). Each pairs the lining gains of its two elements.
    ''' </summary>
    Private Sub CalcRij()
        Dim TarP, Rigi, Rigj As Double

        For i = 1 To 4
            If giunto(i).Lungh > 0 Then
                Rigi = par(i).acu.Rw
                ' RwInt replaces Rw only when flagged and positive.
                If par(i).acu.bRwInt And par(i).acu.RwInt > 0 Then Rigi = par(i).acu.RwInt
                'seconda parete
                Rigj = par(i + 4).acu.Rw
                If par(i + 4).acu.bRwInt And par(i + 4).acu.RwInt > 0 Then Rigj = par(i + 4).acu.RwInt
                'calcola Rij, comprende anche la Kij
                If strAdd(i).acu.DeltaRw > strAdd(i + 4).acu.DeltaRw Then TarP = strAdd(i).acu.DeltaRw + strAdd(i + 4).acu.DeltaRw / 2 Else TarP = strAdd(i).acu.DeltaRw / 2 + strAdd(i + 4).acu.DeltaRw

                ' Worked example: Rigi 50, Rigj 48, TarP 0, Kij 9, area 12, length 3 gives 49 + 9
                ' + 6.02 ≈ 64.0.
                mRij(i, 1) = (Rigi + Rigj) / 2 + TarP + mKij(i, 1) + 10 * Math.Log10(par(0).Area(0) / giunto(i).Lungh)

                If strAdd(i).acu.DeltaRw > strAdd(9).acu.DeltaRw Then TarP = strAdd(i).acu.DeltaRw + strAdd(9).acu.DeltaRw / 2 Else TarP = strAdd(i).acu.DeltaRw / 2 + strAdd(9).acu.DeltaRw

                mRij(i, 2) = (Rigi + par(0).acu.Rw) / 2 + TarP + mKij(i, 2) + 10 * Math.Log10(par(0).Area(0) / giunto(i).Lungh)

                If strAdd(0).acu.DeltaRw > strAdd(i + 4).acu.DeltaRw Then TarP = strAdd(0).acu.DeltaRw + strAdd(i + 4).acu.DeltaRw / 2 Else TarP = strAdd(0).acu.DeltaRw / 2 + strAdd(i + 4).acu.DeltaRw

                mRij(i, 3) = (par(0).acu.Rw + Rigj) / 2 + TarP + mKij(i, 3) + 10 * Math.Log10(par(0).Area(0) / giunto(i).Lungh)

            Else 'il giunto non c'è
                For j = 1 To 3
                    ' Infinity makes 10^(-R/10) zero, so the junction adds nothing to the sums.
                    mRij(i, j) = Double.PositiveInfinity 'Nessun giunto: nessuna trasmissione
                Next

            End If
        Next
    End Sub

    ''' <summary>
    ''' Builds each Kij from the junction's coefficient set for that path.
    ''' </summary>
    Private Sub CalcKij()
        Dim iMd As ClsGiunto.StrTrasm
        'prima parete= par(i), seconda parete= par(4+i)
        For i = 1 To 4
            For j = 1 To 3
                iMd = giunto(i)(j)
                ' tipoM chooses which mass ratio is used; when the needed mass is zero, mM keeps
                ' its earlier value.
                Select Case iMd.tipoM
                    Case 0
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
                ' Worked example: masses 200 and 100 give M = 0.301, and with c0 5, c1 10 and the
                ' rest zero Kij ≈ 8.01.
                mKij(i, j) = iMd.c0 + iMd.c1 * mM(i, j) + iMd.c2 * mM(i, j) ^ 2 + iMd.cAbs * Math.Abs(mM(i, j))
                If iMd.nrDeltaL > 0 Then mKij(i, j) += iMd.nrDeltaL * giunto(i).DeltaL
                ' Limits of −100 or below and 100 or above mean no clamp.
                If iMd.min > -100 Then If mKij(i, j) < iMd.min Then mKij(i, j) = iMd.min
                If iMd.max < 100 Then If mKij(i, j) > iMd.max Then mKij(i, j) = iMd.max
            Next
        Next
    End Sub
    ReadOnly Property Tipo As Byte
        Get
            Return mTipo
        End Get
    End Property
    Public ReadOnly Property C(ByVal Index As Integer) As Double
        Get
            C = mC(Index)
        End Get
    End Property
End Class
