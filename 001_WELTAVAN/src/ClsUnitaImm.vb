''' <summary>
''' The project: the unit of the building, its destination of use, client data and the
''' calculations of each requirement (calcoli(0 To 9), 1-based collections), with the DPCM
''' 5-12-97 limits and the UNI 11367 classes.
''' </summary>
Public Class ClsUnitaImm

    Private mTipoCalc As Byte
    Private mAnagr As New ClsAnagr
    Private mReq(9) As Double
    Private mClasse(9) As Byte
    Private mClasseGl As Byte

    ''' <summary>
    ''' Calculations of each requirement: 0 floors R'w, 1 façades, 2 walls R'w, 3 impact noise,
    ''' 4 continuous plants, 5 discontinuous plants, 6 walls DnT,w, 7 floors L'nw in the same
    ''' unit, 8 floors DnT,w, 9 rooms T60.
    ''' </summary>
    Public calcoli(9) As Collection

    ''' <summary>1 design, 2 field test (always a classification).</summary>
    Public Sub New(ByVal tipoCalc As Byte)
        mTipoCalc = tipoCalc
        If tipoCalc = 2 Then Bclass = 1
        For i As Integer = 0 To 9
            calcoli(i) = New Collection
        Next
    End Sub

    Public ReadOnly Property TipoCalc As Byte
        Get
            Return mTipoCalc
        End Get
    End Property
    Public Property descr As String
    Public Property DestUso As Byte
    ''' <summary>Confidence level of the field test (0 = every unit measured).</summary>
    Public Property Bfiducia As Byte
    ''' <summary>0 DPCM requirements, 1 UNI 11367 classification.</summary>
    Public Property Bclass As Byte

    Public ReadOnly Property anagr As ClsAnagr
        Get
            Return mAnagr
        End Get
    End Property

    ''' <summary>
    ''' DPCM 5-12-97 limit of requirement group Index for DestUso: R'w for the partitions (0, 2),
    ''' D2m,nT,w for the façades (1), L'nw for the floors (3, 7), LAeq (4) and LASmax (5) for the
    ''' plants, the T60 of the classrooms (1.2 s) for the rooms (9) of schools; 0 = none.
    ''' </summary>
    Default Public ReadOnly Property Limite(ByVal Index As Integer) As Double
        Get
            Select Case Index
                Case 0, 2 : Return LimDpcm(2)
                Case 1 : Return LimDpcm(1)
                Case 3, 7 : Return LimDpcm(3)
                Case 4 : Return LimDpcm(4)
                Case 5 : Return LimDpcm(5)
                Case 9 : If DestUso = 5 Then Return 1.2
            End Select
            Return 0
        End Get
    End Property

    ''' <summary>
    ''' DPCM 5-12-97 table B for DestUso: Index 1 D2m,nT,w, 2 R'w, 3 L'nw, 4 LAeq, 5 LASmax.
    ''' </summary>
    Public ReadOnly Property LimDpcm(ByVal Index As Integer) As Double
        Get
            ' Rows: 1 residences (A) and 2 hotels (C); 3 offices, shops, recreation, worship
            ' (B, F, G); 4 hospitals (D); 5 schools (E).
            Dim tab(,) As Double = {{40, 50, 63, 35, 35},
                                    {40, 50, 63, 35, 35},
                                    {42, 50, 55, 35, 35},
                                    {45, 55, 58, 25, 35},
                                    {48, 50, 58, 25, 35}}
            If DestUso < 1 Or DestUso > 5 Or Index < 1 Or Index > 5 Then Return 0
            Return tab(DestUso - 1, Index - 1)
        End Get
    End Property

    ''' <summary>
    ''' Overall value of a requirement, 0 when it has no calculation; 2 joins the walls and the
    ''' floors (groups 2 and 0), 6 the walls and floors of the same unit (groups 6 and 8).
    ''' </summary>
    Public ReadOnly Property Req(ByVal Index As Integer) As Double
        Get
            CalcClasse()
            Return mReq(Index)
        End Get
    End Property
    ''' <summary>UNI 11367 class of a requirement: 0 NP (no calculation), 1..4 I..IV, 5 NC.</summary>
    Public ReadOnly Property Classe(ByVal Index As Integer) As Byte
        Get
            CalcClasse()
            Return mClasse(Index)
        End Get
    End Property
    ''' <summary>Global class of the unit: the worst class of the five requirements present (0 = none).</summary>
    Public ReadOnly Property ClasseGl As Byte
        Get
            CalcClasse()
            Return mClasseGl
        End Get
    End Property
    Public ReadOnly Property RwPar As Double
        Get
            Return MediaGruppi(2)
        End Get
    End Property
    Public ReadOnly Property RwSol As Double
        Get
            Return MediaGruppi(0)
        End Get
    End Property
    Public ReadOnly Property DnTwPar As Double
        Get
            Return MediaGruppi(6)
        End Get
    End Property
    Public ReadOnly Property DnTwSol As Double
        Get
            Return MediaGruppi(8)
        End Get
    End Property

    ''' <summary>
    ''' Recomputes the overall value and the UNI 11367 class of every requirement, and the global
    ''' class, from calcoli.
    ''' </summary>
    Public Sub CalcClasse()
        ' UNI 11367 table 1, limits of classes I..IV: D2m,nT,w and R'w at least, L'nw, Lic and Lid
        ' at most; rows 6 (DnT,w, at least) and 7 (L'nw, at most) are the rooms of the same unit,
        ' superior (I) and basic (II) performance of the appendix.
        Dim lim(,) As Double = {{0, 0, 0, 0},
                                {43, 40, 37, 32},
                                {56, 53, 50, 45},
                                {53, 58, 63, 68},
                                {25, 28, 32, 37},
                                {30, 33, 37, 42},
                                {55, 50, 50, 50},
                                {53, 58, 58, 58}}
        For i As Integer = 0 To 9
            Select Case i
                Case 2 : mReq(i) = MediaGruppi(0, 2)
                Case 6 : mReq(i) = MediaGruppi(6, 8)
                Case Else : mReq(i) = MediaGruppi(i)
            End Select
            mClasse(i) = 0
            If i >= 1 And i <= 7 And mReq(i) > 0 Then
                mClasse(i) = 5
                For c As Integer = 3 To 0 Step -1
                    If Livello(i) Then
                        If mReq(i) <= lim(i, c) Then mClasse(i) = CByte(c + 1)
                    Else
                        If mReq(i) >= lim(i, c) Then mClasse(i) = CByte(c + 1)
                    End If
                Next
            End If
        Next
        mClasseGl = 0
        For i As Integer = 1 To 5
            If mClasse(i) > mClasseGl Then mClasseGl = mClasse(i)
        Next
    End Sub

    ''' <summary>True for the groups whose value is a level (lower is better).</summary>
    Private Shared Function Livello(ByVal gruppo As Integer) As Boolean
        Return gruppo = 3 Or gruppo = 4 Or gruppo = 5 Or gruppo = 7
    End Function

    ''' <summary>
    ''' Energy mean of the values of the calculations of the given groups, each weighted by its
    ''' number of units (at least 1); values of 0 (not yet computed) are left out. The rooms (9)
    ''' give the plain mean of their T60.
    ''' </summary>
    Private Function MediaGruppi(ByVal ParamArray gruppi() As Integer) As Double
        Dim somma, pesi, v As Double, peso As Integer
        For Each g As Integer In gruppi
            For Each o As Object In calcoli(g)
                If TypeOf o Is ClsCampione Then
                    v = CType(o, ClsCampione).Xh : peso = CType(o, ClsCampione).Mui
                ElseIf TypeOf o Is ClsImpianto Then
                    v = CType(o, ClsImpianto).Li : peso = CType(o, ClsImpianto).Mui
                Else
                    v = CType(o, ClsRap).Indice : peso = CType(o, ClsRap).Mui
                End If
                If v = 0 Then Continue For
                If peso < 1 Then peso = 1
                If gruppi(0) = 9 Then
                    somma += peso * v
                ElseIf Livello(gruppi(0)) Then
                    somma += peso * 10 ^ (v / 10)
                Else
                    somma += peso * 10 ^ (-v / 10)
                End If
                pesi += peso
            Next
        Next
        If pesi = 0 Then Return 0
        If gruppi(0) = 9 Then Return somma / pesi
        If Livello(gruppi(0)) Then Return 10 * Math.Log10(somma / pesi)
        Return -10 * Math.Log10(somma / pesi)
    End Function

End Class
