''' <summary>
''' The project: the unit of the building, its destination of use, client data and the
''' calculations of each requirement (calcoli(0 To 9), 1-based collections), with the DPCM
''' 5-12-97 limits and the UNI 11367 classes.
''' </summary>
Public Class ClsUnitaImm

    Private Const NI As String = "Projects: new, open, save, requirement lists, plant noise, T60, field-test samples, classification"

    Private mTipoCalc As Byte
    Private mAnagr As New ClsAnagr

    ''' <summary>
    ''' Calculations of each requirement: 0 floors R'w, 1 façades, 2 walls R'w, 3 impact noise,
    ''' 4 continuous plants, 5 discontinuous plants, 6 walls DnT,w, 7 floors L'nw in the same
    ''' unit, 8 floors DnT,w, 9 rooms T60.
    ''' </summary>
    Public calcoli(9) As Collection

    ''' <summary>1 design, 2 field test.</summary>
    Public Sub New(ByVal tipoCalc As Byte)
        mTipoCalc = tipoCalc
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

    ''' <summary>DPCM 5-12-97 limit of requirement group Index for DestUso.</summary>
    Default Public ReadOnly Property Limite(ByVal Index As Integer) As Double
        Get
            Throw New NotImplementedException(NI)
        End Get
    End Property
    Public ReadOnly Property LimDpcm(ByVal Index As Integer) As Double
        Get
            Throw New NotImplementedException(NI)
        End Get
    End Property
    Public ReadOnly Property Req(ByVal Index As Integer) As Double
        Get
            Throw New NotImplementedException(NI)
        End Get
    End Property
    Public ReadOnly Property Classe(ByVal Index As Integer) As Byte
        Get
            Throw New NotImplementedException(NI)
        End Get
    End Property
    Public ReadOnly Property ClasseGl As Byte
        Get
            Throw New NotImplementedException(NI)
        End Get
    End Property
    Public ReadOnly Property RwPar As Double
        Get
            Throw New NotImplementedException(NI)
        End Get
    End Property
    Public ReadOnly Property RwSol As Double
        Get
            Throw New NotImplementedException(NI)
        End Get
    End Property
    Public ReadOnly Property DnTwPar As Double
        Get
            Throw New NotImplementedException(NI)
        End Get
    End Property
    Public ReadOnly Property DnTwSol As Double
        Get
            Throw New NotImplementedException(NI)
        End Get
    End Property

    Public Sub CalcClasse()
        Throw New NotImplementedException(NI)
    End Sub

End Class
