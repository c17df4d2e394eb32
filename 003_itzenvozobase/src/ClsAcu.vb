''' <summary>
''' Acoustic data of an element (ClsParete.acu) and the formulas that give its Rw, Lnw, DeltaRw
''' and DeltaLw.
''' </summary>
Public Class ClsAcu

    ''' <summary>Correction in dB of a single pane of 3 m2 or more (the catalogue has no column for it).</summary>
    Private Const KF3 As Integer = -2
    ''' <summary>Correction in dB of a door (Bp = 1) against the window of the same type.</summary>
    Private Const KP As Integer = -2

    Private mSpessD(1) As Double
    Private mRw As Double
    Private mLnw As Double
    Private mDeltaLw As Double
    Private mFormRw As Integer
    Private mFormLnw As Integer
    ''' <summary>True when FormLnw was set after FormRw: Mmin and Mmax then bound the Lnw formula.</summary>
    Private mBoundLnw As Boolean
    Private mF0 As Double
    Private mA As Double
    Private mX As Double
    Private mDeltaRwRif As Double

    ''' <summary>
    ''' Sound reduction index in dB: from the mass law FormRw when one is chosen, else from the
    ''' window type (RwRif and the K corrections flagged), else the value set. Setting it drops
    ''' both, so a value typed or 0 (cancel) is what is read back.
    ''' </summary>
    Public Property Rw As Double
        Get
            If mFormRw > 0 Then Return RwMassa()
            If RwRif > 0 Then
                Return RwRif + Bra * Kra + Bds * Kds + Bfg * Kfg + Bf15 * Kf15 + Bf3 * KF3 + Bgb * Kgb + Bp * KP
            End If
            Return mRw
        End Get
        Set(value As Double)
            mRw = value
            mFormRw = 0
            RwRif = 0
        End Set
    End Property

    ''' <summary>Normalized impact sound level in dB: from the formula FormLnw when one is chosen, else the value set.</summary>
    Public Property Lnw As Double
        Get
            If mFormLnw > 0 AndAlso MassaSup > 0 Then
                Select Case mFormLnw
                    Case 1 ' homogeneous floor, EN 12354-2 Annex B
                        Return 164 - 35 * Math.Log10(MassaSup)
                    Case 2 ' clay-block and concrete floor with lightweight concrete, UNI TR 11175
                        Return 160 - 35 * Math.Log10(MassaSup)
                    Case 3 ' Brosio
                        Return 143 - 25 * Math.Log10(MassaSup)
                End Select
            End If
            Return mLnw
        End Get
        Set(value As Double)
            mLnw = value
            mFormLnw = 0
        End Set
    End Property

    Public Property DeltaRw As Double

    ''' <summary>
    ''' Impact sound improvement of a floating screed (EN 12354-2 Annex C): f0 = 160·sqrt(s'/m'),
    ''' concrete screed 30·lg(500/f0) + 3, dry screed 40·lg(500/f0) - 2 (the 40 dB/decade line of
    ''' Annex C weighted by EN ISO 717-2 on the reference floor). TipoDeltaL 0: the value set.
    ''' </summary>
    Public Property DeltaLw As Double
        Get
            If TipoDeltaL = 1 Or TipoDeltaL = 2 Then
                If MassaSup <= 0 Or RigDin <= 0 Then Return 0
                Dim f0 As Double = 160 * Math.Sqrt(RigDin / MassaSup)
                If TipoDeltaL = 1 Then Return 30 * Math.Log10(500 / f0) + 3
                Return 40 * Math.Log10(500 / f0) - 2
            End If
            Return mDeltaLw
        End Get
        Set(value As Double)
            mDeltaLw = value
        End Set
    End Property

    ''' <summary>Surface mass used by the formulas, in kg/m2.</summary>
    Public Property MassaSup As Double
    ''' <summary>Dynamic stiffness of the resilient layer, in MN/m3.</summary>
    Public Property RigDin As Double
    Public Property RwInt As Double
    Public Property bRwInt As Boolean
    Public Property SpessE As Double
    ''' <summary>Percentage of the area on which an external lining (ETICS) is bonded.</summary>
    Public Property S0 As Double
    Public Property DeltaRwLab As Double
    ''' <summary>Rw of the window type before the corrections.</summary>
    Public Property RwRif As Double
    Public Property descrMatRes As String

    ''' <summary>Code of the mass-law formula of Rw (0 = none); the dialog's radio-button tags.</summary>
    Public Property FormRw As Integer
        Get
            Return mFormRw
        End Get
        Set(value As Integer)
            mFormRw = value
            mBoundLnw = False
        End Set
    End Property

    ''' <summary>Code of the mass-law formula of Lnw (0 = none).</summary>
    Public Property FormLnw As Integer
        Get
            Return mFormLnw
        End Get
        Set(value As Integer)
            mFormLnw = value
            mBoundLnw = True
        End Set
    End Property

    ''' <summary>1 bonded lining, 2 on a frame, +10 on the outer side, 0 typed by hand.</summary>
    Public Property TipoDeltaR As Byte
    ''' <summary>1 concrete screed, 2 dry screed, 0 typed by hand.</summary>
    Public Property TipoDeltaL As Byte
    ''' <summary>Insulation of an external lining: 1 mineral wool, 2 cellular.</summary>
    Public Property TipoIso As Byte
    Public Property BdeltaRwlab As Byte
    Public Property BdeltaRwCorr As Byte
    Public Property Bancor As Byte
    ''' <summary>0 window, 1 door.</summary>
    Public Property Bp As Byte
    Public Property Bra As Byte
    Public Property Bds As Byte
    Public Property Bfg As Byte
    Public Property Bf15 As Byte
    Public Property Bf3 As Byte
    Public Property Bgb As Byte
    Public Property Kra As Integer
    Public Property Kds As Integer
    Public Property Kfg As Integer
    Public Property Kf15 As Integer
    Public Property Kgb As Integer

    ''' <summary>Thickness of the cavity (0, in m) and of the fibrous layer or board (1, in cm).</summary>
    Public Property SpessD(ByVal Index As Integer) As Double
        Get
            Return mSpessD(Index)
        End Get
        Set(value As Double)
            mSpessD(Index) = value
        End Set
    End Property

    ''' <summary>Lower mass bound in kg/m2 of the formula last chosen (0 = none).</summary>
    Public ReadOnly Property Mmin As Double
        Get
            Return Limiti()(0)
        End Get
    End Property

    ''' <summary>Upper mass bound in kg/m2 of the formula last chosen (0 = none).</summary>
    Public ReadOnly Property Mmax As Double
        Get
            Return Limiti()(1)
        End Get
    End Property

    ''' <summary>Resonance frequency in Hz of the lining, from the last CalcDeltaRw.</summary>
    Public ReadOnly Property F0 As Double
        Get
            Return mF0
        End Get
    End Property

    ''' <summary>Bonded fraction of an external bonded lining (S0 / 100, 1 when S0 is not given).</summary>
    Public ReadOnly Property A As Double
        Get
            Return mA
        End Get
    End Property

    ''' <summary>Correction in dB of an external bonded lining for its anchors.</summary>
    Public ReadOnly Property X As Double
        Get
            Return mX
        End Get
    End Property

    ''' <summary>DeltaRw from the resonance frequency (EN ISO 12354-1 Annex D, Table D.1).</summary>
    Public ReadOnly Property DeltaRwRif As Double
        Get
            Return mDeltaRwRif
        End Get
    End Property

    ''' <summary>
    ''' Works out F0, A, X, DeltaRwRif and DeltaRw of this lining (mass MassaSup) on a base wall of
    ''' mass massaSupBase and index RwBase (EN ISO 12354-1 Annex D). Bonded:
    ''' f0 = 160·sqrt(s'·(1/m1 + 1/m2)), with s'·A for an external bonded lining; on a frame with a
    ''' porous filling: f0 = 160·sqrt(0.111/d·(1/m1 + 1/m2)). DeltaRw is DeltaRwLab when
    ''' BdeltaRwlab = 1, else DeltaRwRif (+ X outside), less 2 dB with BdeltaRwCorr. TipoDeltaR 0
    ''' keeps the DeltaRw typed. x: unused, callers pass 0.
    ''' </summary>
    Public Sub CalcDeltaRw(ByVal massaSupBase As Double, ByVal RwBase As Double, Optional ByVal x As Integer = 0)
        mF0 = 0 : mA = 0 : mX = 0 : mDeltaRwRif = 0
        If TipoDeltaR = 0 Then Return

        Dim tipo As Integer = TipoDeltaR Mod 10
        If TipoDeltaR = 11 Then
            mA = If(S0 > 0, S0 / 100, 1)
            If Bancor = 1 Then mX = If(TipoIso = 2, -1, -2)
        End If
        If massaSupBase > 0 And MassaSup > 0 Then
            Dim somma As Double = 1 / massaSupBase + 1 / MassaSup
            If tipo = 1 And RigDin > 0 Then
                mF0 = 160 * Math.Sqrt(RigDin * If(TipoDeltaR = 11, mA, 1) * somma)
            ElseIf tipo = 2 And SpessD(0) > 0 Then
                mF0 = 160 * Math.Sqrt(0.111 / SpessD(0) * somma)
            End If
        End If
        If mF0 > 0 Then mDeltaRwRif = DeltaRwTabD1(mF0, RwBase)

        If BdeltaRwlab = 1 Then
            DeltaRw = DeltaRwLab
        Else
            DeltaRw = mDeltaRwRif + mX
        End If
        If BdeltaRwCorr = 1 Then DeltaRw -= 2
    End Sub

    ''' <summary>
    ''' EN ISO 12354-1 Table D.1: 35 - Rw/2 up to 80 Hz, 32, 30, 28 - Rw/2 at 100, 125, 160 Hz
    ''' (not below -1 dB under 200 Hz), then -1, -3, -5, -7, -9 at 200..500 Hz, -10 from 630 to
    ''' 1600 Hz, -5 above; between the listed frequencies interpolated on lg f.
    ''' </summary>
    Private Shared Function DeltaRwTabD1(ByVal f0 As Double, ByVal RwBase As Double) As Double
        Dim f() As Double = {80, 100, 125, 160, 200, 250, 315, 400, 500, 630}
        Dim d() As Double = {35 - RwBase / 2, 32 - RwBase / 2, 30 - RwBase / 2, 28 - RwBase / 2, -1, -3, -5, -7, -9, -10}
        For i As Integer = 0 To 3
            d(i) = Math.Max(d(i), -1)
        Next
        If f0 <= f(0) Then Return d(0)
        If f0 > 1600 Then Return -5
        If f0 >= 630 Then Return -10
        Dim j As Integer = 1
        Do While f0 > f(j)
            j += 1
        Loop
        Return d(j - 1) + (d(j) - d(j - 1)) * Math.Log10(f0 / f(j - 1)) / Math.Log10(f(j) / f(j - 1))
    End Function

    ''' <summary>
    ''' Rw of FormRw from MassaSup (codes as the dialog's tags; d = SpessD(1), e = SpessE in cm).
    ''' </summary>
    Private Function RwMassa() As Double
        Dim m As Double = MassaSup
        If m <= 0 Then Return 0
        Dim lg As Double = Math.Log10(m)
        Select Case mFormRw
            Case 1 : Return 20 * lg                   ' UNI TR 11175, m' > 80
            Case 2 : Return 20 * lg - 2               ' the same, cautious -2 dB
            Case 3 : Return 37.5 * lg - 42            ' EN 12354-1, m' > 150
            Case 4 : Return 37.5 * lg - 44
            Case 5 : Return 32.1 * lg - 28.5          ' Germany (DIN 4109), m' > 150
            Case 6, 21 : Return 32.4 * lg - 26        ' Austria (ÖNORM B 8115-4)
            Case 7 : Return 40 * lg - 46              ' France (CSTB), m' > 150
            Case 8 : Return 17 * lg + 4               ' France (CSTB), m' < 150
            Case 9, 22 : Return 21.65 * lg - 2.3      ' Great Britain
            Case 10 : Return 16.9 * lg + 8.1          ' Italian laboratories: lightened clay blocks
            Case 11 : Return 21.4 * lg - 3.8          ' clay blocks
            Case 12 : Return 25.1 * lg - 11.5         ' expanded clay blocks
            Case 13 : Return 26.1 * lg - 8.4          ' autoclaved aerated concrete, m' < 150
            Case 14 : Return 20 * lg + 10 * Math.Log10(Math.Max(SpessD(1), 1)) ' double wall, fibrous layer d cm
            Case 15 : Return 20 * lg + 4              ' double clay wall, cavity > 5 cm with fibrous layer
            Case 16 : Return 25.1 * lg - 8.5          ' double expanded clay wall
            Case 17 : Return 32.6 * lg - 22.5         ' autoclaved aerated concrete, m' >= 150
            Case 18, 19                               ' board walls: cavity d, fibrous filling e
                If SpessD(1) <= 0 Then Return 0
                Return 20 * Math.Log10(m * SpessD(1)) + If(mFormRw = 18, -6, -2) + 5 * Math.Min(SpessE / SpessD(1), 1)
            Case 20 : Return 23 * lg - 8              ' clay-block and concrete floors
            Case 23 : Return 30.9 * lg - 22.2         ' Germany (DIN 4109-32), 65..720
        End Select
        Return mRw
    End Function

    ''' <summary>Mass bounds {Mmin, Mmax} of the formula last chosen.</summary>
    Private Function Limiti() As Double()
        If mBoundLnw Then
            Select Case mFormLnw
                Case 1, 2 : Return {100, 600}
            End Select
            Return {0, 0}
        End If
        Select Case mFormRw
            Case 1, 2 : Return {80, 0}
            Case 3 To 7, 17 : Return {150, 0}
            Case 8, 13 : Return {0, 150}
            Case 9, 10, 21 : Return {100, 0}
            Case 11 : Return {80, 400}
            Case 12, 16 : Return {115, 400}
            Case 14, 15 : Return {100, 500}
            Case 20 : Return {250, 500}
            Case 22 : Return {50, 0}
            Case 23 : Return {65, 720}
        End Select
        Return {0, 0}
    End Function

    Public Function Clone() As ClsAcu
        Dim c As ClsAcu = CType(Me.MemberwiseClone, ClsAcu)
        c.mSpessD = CType(mSpessD.Clone, Double())
        Return c
    End Function

End Class
