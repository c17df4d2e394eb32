''' <summary>
''' One layer of a wall or floor, or one material of the archive: its category, thickness and
''' physical data, and the values derived from them.
''' </summary>
Public Class ClsMateriale

    ''' <summary>Radiative coefficient of a black body at 10 °C, 4σT³, in W/(m² K) (EN ISO 6946, Annex B).</summary>
    Private Const HR0 As Double = 5.1

    Friend mVent As Integer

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
    ''' <summary>Emissivity of the outer and inner face of an air layer (0.9 for common building materials).</summary>
    Public Property EpsEst As Double = 0.9
    Public Property EpsInt As Double = 0.9

    ''' <summary>Ventilation of an air layer (column vent of the archive): 0 none, 1 slightly, 2 well ventilated.</summary>
    Public ReadOnly Property Vent As Integer
        Get
            Return mVent
        End Get
    End Property

    ''' <summary>Surface mass in kg/m2: thickness times density.</summary>
    Public ReadOnly Property MassaSup As Double
        Get
            Return Spess * Rho
        End Get
    End Property

    ''' <summary>
    ''' Thermal resistance in m2K/W: thickness over conductivity; for an air layer (INA) the
    ''' unventilated value 1/(ha + E hr0) of EN ISO 6946 Annex B, heat flow horizontal in a wall
    ''' (Orient above 0), upward otherwise.
    ''' </summary>
    Public ReadOnly Property Res As Double
        Get
            If cat = "INA" And Spess > 0 Then
                Dim ha As Double
                If Orient > 0 Then ha = Math.Max(1.25, 0.025 / Spess) Else ha = Math.Max(1.95, 0.025 / Spess)
                Dim E As Double = 1 / (1 / EpsEst + 1 / EpsInt - 1)
                Return 1 / (ha + E * HR0)
            End If
            If Lambda = 0 Then Return 0
            Return Spess / Lambda
        End Get
    End Property

    ''' <summary>Resistance of a slightly ventilated air layer: half the unventilated one (EN ISO 6946).</summary>
    Public ReadOnly Property resDebVent As Double
        Get
            Return Res / 2
        End Get
    End Property

    ''' <summary>Equivalent air thickness for vapour diffusion, sd = Mu * Spess, in m.</summary>
    Public ReadOnly Property SpEq As Double
        Get
            Return Mu * Spess
        End Get
    End Property

    ''' <summary>Thermal diffusivity Lambda / (Rho * C), in m2/s.</summary>
    Public ReadOnly Property Diff As Double
        Get
            If Rho * C = 0 Then Return 0
            Return Lambda / (Rho * C)
        End Get
    End Property

    Public Function Clone() As ClsMateriale
        Return CType(Me.MemberwiseClone, ClsMateriale)
    End Function

End Class
