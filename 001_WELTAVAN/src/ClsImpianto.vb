''' <summary>
''' Noise of a plant with continuous (LAeq) or discontinuous (LASmax) operation: its
''' description, number of units and level.
''' </summary>
Public Class ClsImpianto

    Private mDescr As String
    Private mMui As Integer = 1
    Private mLi As Double

    Public Property descr As String
        Get
            Return mDescr
        End Get
        Set(value As String)
            mDescr = value
        End Set
    End Property
    Public Property Mui As Integer
        Get
            Return mMui
        End Get
        Set(value As Integer)
            mMui = value
        End Set
    End Property
    ''' <summary>Plant noise level in dB(A).</summary>
    Public Property Li As Double
        Get
            Return mLi
        End Get
        Set(value As Double)
            mLi = value
        End Set
    End Property

    Public Function Clone() As ClsImpianto
        Return CType(Me.MemberwiseClone, ClsImpianto)
    End Function

End Class
