''' <summary>
''' One absorbing surface or object of a room: its absorption coefficients per octave band
''' (125 Hz .. 4 kHz) and its area or number.
''' </summary>
Public Class ClsElemAssorb

    ''' <summary>Absorption coefficients of the six octave bands 125 Hz .. 4 kHz (m² per object for Tipo 1).</summary>
    Public alpha(5) As Double

    ''' <summary>0 a surface (Area), 1 an object counted by Nr.</summary>
    Public Property Tipo As Byte
    Public Property descr As String
    Public Property azienda As String
    Public Property Area As Double
    Public Property Nr As Integer

    ''' <summary>The coefficient of band Index, as the archive of absorbers edits it.</summary>
    Public Property coeff(ByVal Index As Integer) As Double
        Get
            Return alpha(Index)
        End Get
        Set(value As Double)
            alpha(Index) = value
        End Set
    End Property

    ''' <summary>
    ''' Equivalent absorption area of band Index in m²: the coefficient times the area, or times the
    ''' number of objects; setting it stores the coefficient read from the catalogue.
    ''' </summary>
    Public Property Aass(ByVal Index As Integer) As Double
        Get
            If Tipo = 1 Then Return alpha(Index) * Nr
            Return alpha(Index) * Area
        End Get
        Set(value As Double)
            alpha(Index) = value
        End Set
    End Property

    ''' <summary>Draws the coefficients per band on pic and/or into the JPEG file sFile (L x H, 0 = size of pic).</summary>
    Public Sub Grafico(ByVal pic As PictureBox, ByVal sFile As String, ByVal L As Integer, ByVal H As Integer)
        Dim valMax As Double = 1
        For Each a As Double In alpha
            If a > valMax Then valMax = a
        Next
        GrafAss(pic, sFile, L, H, valMax, alpha, 0, 0)
    End Sub

    Public Function Clone() As ClsElemAssorb
        Dim el As ClsElemAssorb = CType(MemberwiseClone(), ClsElemAssorb)
        el.alpha = CType(alpha.Clone, Double())
        Return el
    End Function

End Class
