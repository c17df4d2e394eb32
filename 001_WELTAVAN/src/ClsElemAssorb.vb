''' <summary>
''' One absorbing surface or object of a room: its absorption coefficients per octave band
''' (125 Hz .. 4 kHz) and its area or number.
''' </summary>
Public Class ClsElemAssorb

    Private Const NI As String = "Projects: new, open, save, requirement lists, plant noise, T60, field-test samples, classification"

    ''' <summary>Absorption coefficients of the six octave bands 125 Hz .. 4 kHz.</summary>
    Public alpha(5) As Double

    ''' <summary>0 a surface (Area), 1 an object counted by Nr.</summary>
    Public Property Tipo As Byte
    Public Property descr As String
    Public Property azienda As String
    Public Property Area As Double
    Public Property Nr As Integer

    Public Property coeff(ByVal Index As Integer) As Double
        Get
            Throw New NotImplementedException(NI)
        End Get
        Set(value As Double)
            Throw New NotImplementedException(NI)
        End Set
    End Property

    Public Property Aass(ByVal Index As Integer) As Double
        Get
            Throw New NotImplementedException(NI)
        End Get
        Set(value As Double)
            Throw New NotImplementedException(NI)
        End Set
    End Property

    Public Sub Grafico(ByVal pic As PictureBox, ByVal sFile As String, ByVal L As Integer, ByVal H As Integer)
        Throw New NotImplementedException(NI)
    End Sub

    Public Function Clone() As ClsElemAssorb
        Throw New NotImplementedException(NI)
    End Function

End Class
