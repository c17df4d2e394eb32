''' <summary>
''' One layer of a wall or floor, or one material of the archive: its category, thickness and
''' physical data, and the values derived from them.
''' </summary>
Public Class ClsMateriale

    Private Const NI As String = "Walls, materials and the archives: ClsMateriale, ClsParete, ZenvozoIO, ZenvozoUtil, ZenvozoForm.ValCella"

    ''' <summary>Row number of the material in its archive.</summary>
    Public Property ID As Integer
    ''' <summary>Three-letter category (ISO, INA, IMP, RES, MUR, SOL ...).</summary>
    Public Property cat As String
    Public Property descr As String
    ''' <summary>Thickness in m.</summary>
    Public Property Spess As Double
    ''' <summary>Density in kg/m3.</summary>
    Public Property Rho As Double
    ''' <summary>Specific heat in J/(kg K).</summary>
    Public Property C As Double
    ''' <summary>Vapour resistance factor.</summary>
    Public Property Mu As Double
    ''' <summary>Thermal conductivity in W/(m K).</summary>
    Public Property Lambda As Double
    ''' <summary>1 = a material of the user's archive.</summary>
    Public Property bUte As Byte
    ''' <summary>Dynamic stiffness in MN/m3 (resilient layers).</summary>
    Public Property RigDin As Double
    ''' <summary>Orientation of the element holding an air layer (1 wall, 0 floor).</summary>
    Public Property Orient As Integer
    ''' <summary>Emissivity of the outer and inner face of an air layer.</summary>
    Public Property EpsEst As Double
    Public Property EpsInt As Double

    Public ReadOnly Property Vent As Integer
        Get
            Throw New NotImplementedException(NI)
        End Get
    End Property
    Public ReadOnly Property MassaSup As Double
        Get
            Throw New NotImplementedException(NI)
        End Get
    End Property
    Public ReadOnly Property Res As Double
        Get
            Throw New NotImplementedException(NI)
        End Get
    End Property
    Public ReadOnly Property resDebVent As Double
        Get
            Throw New NotImplementedException(NI)
        End Get
    End Property
    Public ReadOnly Property SpEq As Double
        Get
            Throw New NotImplementedException(NI)
        End Get
    End Property
    Public ReadOnly Property Diff As Double
        Get
            Throw New NotImplementedException(NI)
        End Get
    End Property

    Public Function Clone() As ClsMateriale
        Return CType(Me.MemberwiseClone, ClsMateriale)
    End Function

End Class
