Imports it.zenvozo.base

''' <summary>
''' One calculation of a requirement (façade, partition, impact noise, T60): its description,
''' number of units, elements, destination of use, index and reference limit. The kinds of
''' calculation inherit from it and compute Indice in CalcIndice.
''' </summary>
Public Class ClsRap

    Private mDescr As String
    Private mMui As Integer = 1
    Private mElementi As New List(Of ClsParete)
    Protected mDestUso As Byte
    Protected mIndice As Double
    Protected mIndiceRif As Double

    Public Property descr As String
        Get
            Return mDescr
        End Get
        Set(value As String)
            mDescr = value
        End Set
    End Property
    ''' <summary>Number of units of the building the calculation stands for.</summary>
    Public Property Mui As Integer
        Get
            Return mMui
        End Get
        Set(value As Integer)
            mMui = value
        End Set
    End Property
    Public ReadOnly Property elementi As List(Of ClsParete)
        Get
            Return mElementi
        End Get
    End Property
    Public Property Indice As Double
        Get
            Return mIndice
        End Get
        Set(value As Double)
            mIndice = value
        End Set
    End Property
    ''' <summary>The limit the index is compared with (0 = none).</summary>
    Public ReadOnly Property IndiceRif As Double
        Get
            Return mIndiceRif
        End Get
    End Property
    ''' <summary>Destination of use 1..5 (DPCM 5-12-97 categories).</summary>
    Public Overridable Property DestUso As Byte
        Get
            Return mDestUso
        End Get
        Set(value As Byte)
            mDestUso = value
        End Set
    End Property

    ''' <summary>Computes Indice; each kind of calculation gives its own.</summary>
    Public Overridable Sub CalcIndice()
    End Sub

End Class
