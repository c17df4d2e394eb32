''' <summary>
''' A wall, floor or other element: its layers (materiali, 0-based), totals, thermal values and
''' acoustic data (acu).
''' </summary>
Public Class ClsParete

    Private Const NI As String = "Walls, materials and the archives: ClsMateriale, ClsParete, ZenvozoIO, ZenvozoUtil, ZenvozoForm.ValCella"

    Private mMateriali As New List(Of ClsMateriale)
    Private mArea As Double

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

    Public ReadOnly Property Bvent As Integer
        Get
            Throw New NotImplementedException(NI)
        End Get
    End Property
    Public ReadOnly Property BsupE As Integer
        Get
            Throw New NotImplementedException(NI)
        End Get
    End Property
    Public ReadOnly Property Rse As Double
        Get
            Throw New NotImplementedException(NI)
        End Get
    End Property
    Public ReadOnly Property Rsi As Double
        Get
            Throw New NotImplementedException(NI)
        End Get
    End Property

    Public Sub CalcTot()
        Throw New NotImplementedException(NI)
    End Sub

    Public Sub CalcF()
        Throw New NotImplementedException(NI)
    End Sub

    Public Function Clone() As ClsParete
        Throw New NotImplementedException(NI)
    End Function

End Class
