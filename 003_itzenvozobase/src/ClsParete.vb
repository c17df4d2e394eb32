''' <summary>
''' A wall, floor or other element: its layers (materiali, 0-based), totals, thermal values and
''' acoustic data (acu).
''' </summary>
Public Class ClsParete

    Private mMateriali As New List(Of ClsMateriale)
    Private mArea As Double
    Private mBvent, mBsupE As Integer
    Private mRse, mRsi As Double

    Public Sub New()
        acu = New ClsAcu
    End Sub

    Public Sub New(ByVal cat As String)
        Me.New()
        Me.cat = cat
    End Sub

    Public Property acu As ClsAcu
    ''' <summary>Category code (TPS, TPU, APU, SE, PU ...).</summary>
    Public Property cat As String
    Public Property descr As String
    Public Property descrDett As String
    ''' <summary>Picture code of the element (a resource key or a company picture name).</summary>
    Public Property file As String = ""
    Public Property azienda As String = ""
    ''' <summary>Surface mass in kg/m2.</summary>
    Public Property MassaSup As Double
    ''' <summary>Total thickness in m.</summary>
    Public Property Spess As Double
    ''' <summary>1 wall, 0 floor (-1, -2 other drawings).</summary>
    Public Property Orient As Integer

    Public ReadOnly Property materiali As List(Of ClsMateriale)
        Get
            Return mMateriali
        End Get
    End Property

    ''' <summary>Area in m2 (only index 0 is used).</summary>
    Public Property Area(Optional ByVal Index As Integer = 0) As Double
        Get
            Return mArea
        End Get
        Set(value As Double)
            mArea = value
        End Set
    End Property

    ''' <summary>
    ''' Set by CalcF: 1-based position of the layer just inside the outermost well-ventilated air
    ''' layer (Vent 2), 0 = none. That air layer and the layers outside it are left out of the
    ''' thermal resistance (EN ISO 6946).
    ''' </summary>
    Public ReadOnly Property Bvent As Integer
        Get
            Return mBvent
        End Get
    End Property
    ''' <summary>
    ''' Set by CalcF: kind of the outer surface, 1 internal with horizontal heat flow, 2 internal
    ''' with upward heat flow (behind a well-ventilated air layer), 4 external.
    ''' </summary>
    Public ReadOnly Property BsupE As Integer
        Get
            Return mBsupE
        End Get
    End Property
    ''' <summary>Set by CalcF: external surface resistance in m2K/W (EN ISO 6946 Table 1).</summary>
    Public ReadOnly Property Rse As Double
        Get
            Return mRse
        End Get
    End Property
    ''' <summary>Set by CalcF: internal surface resistance in m2K/W (EN ISO 6946 Table 1).</summary>
    Public ReadOnly Property Rsi As Double
        Get
            Return mRsi
        End Get
    End Property

    ''' <summary>Total thickness and surface mass from the layers; an element without layers keeps its own.</summary>
    Public Sub CalcTot()
        If mMateriali.Count = 0 Then Return
        Spess = 0
        MassaSup = 0
        For Each m As ClsMateriale In mMateriali
            Spess += m.Spess
            MassaSup += m.MassaSup
        Next
    End Sub

    ''' <summary>
    ''' Surface resistances of EN ISO 6946: Rsi 0.13 with horizontal heat flow (a wall, Orient
    ''' above 0), 0.10 upward (a floor); Rse 0.04, or Rsi when a well-ventilated air layer lies
    ''' outside (Bvent above 0).
    ''' </summary>
    Public Sub CalcF()
        mBvent = 0
        For i As Integer = 0 To mMateriali.Count - 1
            If mMateriali(i).cat = "INA" And mMateriali(i).Vent = 2 Then mBvent = i + 2
        Next
        If Orient > 0 Then mRsi = 0.13 Else mRsi = 0.1
        If mBvent > 0 Then
            If Orient > 0 Then mBsupE = 1 Else mBsupE = 2
            mRse = mRsi
        Else
            mBsupE = 4
            mRse = 0.04
        End If
    End Sub

    ''' <summary>A deep copy: its own layers and acoustic data.</summary>
    Public Function Clone() As ClsParete
        Dim c As ClsParete = CType(Me.MemberwiseClone, ClsParete)
        c.mMateriali = New List(Of ClsMateriale)
        For Each m As ClsMateriale In mMateriali
            c.mMateriali.Add(m.Clone)
        Next
        c.acu = acu.Clone
        Return c
    End Function

End Class
