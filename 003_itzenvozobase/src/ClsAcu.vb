''' <summary>
''' Acoustic data of an element (ClsParete.acu) and the formulas that give its Rw, Lnw, DeltaRw
''' and DeltaLw.
''' </summary>
Public Class ClsAcu

    Private Const NI As String = "Acoustic formulas of ClsAcu and their dialogs"

    Private mSpessD(1) As Double

    ''' <summary>Sound reduction index in dB.</summary>
    Public Property Rw As Double
    ''' <summary>Normalized impact sound level in dB.</summary>
    Public Property Lnw As Double
    Public Property DeltaRw As Double
    Public Property DeltaLw As Double
    ''' <summary>Surface mass used by the formulas, in kg/m2.</summary>
    Public Property MassaSup As Double
    ''' <summary>Dynamic stiffness of the resilient layer, in MN/m3.</summary>
    Public Property RigDin As Double
    Public Property RwInt As Double
    Public Property bRwInt As Boolean
    Public Property SpessE As Double
    Public Property S0 As Double
    Public Property DeltaRwLab As Double
    Public Property RwRif As Double
    Public Property descrMatRes As String
    ''' <summary>Code of the mass-law formula of Rw (0 = none).</summary>
    Public Property FormRw As Integer
    ''' <summary>Code of the mass-law formula of Lnw (0 = none).</summary>
    Public Property FormLnw As Integer
    ''' <summary>1 bonded lining, 2 on a frame, +10 on the outer side, 0 typed by hand.</summary>
    Public Property TipoDeltaR As Byte
    ''' <summary>1 concrete screed, 2 dry screed, 0 typed by hand.</summary>
    Public Property TipoDeltaL As Byte
    Public Property TipoIso As Byte
    Public Property BdeltaRwlab As Byte
    Public Property BdeltaRwCorr As Byte
    Public Property Bancor As Byte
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

    ''' <summary>Thickness of the cavity (0) and of the fibrous layer or board (1), in m.</summary>
    Public Property SpessD(ByVal Index As Integer) As Double
        Get
            Return mSpessD(Index)
        End Get
        Set(value As Double)
            mSpessD(Index) = value
        End Set
    End Property

    Public ReadOnly Property Mmin As Double
        Get
            Throw New NotImplementedException(NI)
        End Get
    End Property
    Public ReadOnly Property Mmax As Double
        Get
            Throw New NotImplementedException(NI)
        End Get
    End Property
    Public ReadOnly Property F0 As Double
        Get
            Throw New NotImplementedException(NI)
        End Get
    End Property
    Public ReadOnly Property A As Double
        Get
            Throw New NotImplementedException(NI)
        End Get
    End Property
    Public ReadOnly Property X As Double
        Get
            Throw New NotImplementedException(NI)
        End Get
    End Property
    Public ReadOnly Property DeltaRwRif As Double
        Get
            Throw New NotImplementedException(NI)
        End Get
    End Property

    Public Sub CalcDeltaRw(ByVal massaSupBase As Double, ByVal RwBase As Double, Optional ByVal x As Integer = 0)
        Throw New NotImplementedException(NI)
    End Sub

    Public Function Clone() As ClsAcu
        Dim c As ClsAcu = CType(Me.MemberwiseClone, ClsAcu)
        c.mSpessD = CType(mSpessD.Clone, Double())
        Return c
    End Function

End Class
