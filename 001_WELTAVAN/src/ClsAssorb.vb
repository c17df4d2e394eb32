''' <summary>
''' Reverberation time T60 of a room, per octave band, from its volume and absorbing elements.
''' </summary>
Public Class ClsAssorb
    Inherits ClsRap

    Private Const NI As String = "Projects: new, open, save, requirement lists, plant noise, T60, field-test samples, classification"

    Private mElemAss As New List(Of ClsElemAssorb)

    ''' <summary>0 other, 1 speech, 2 sport.</summary>
    Public Property Tipo As Byte
    ''' <summary>Volume of the room in m3.</summary>
    Public Property Vol As Double
    ''' <summary>0 other, 1 classroom, 2 gym.</summary>
    Public Property TipoScuola As Byte

    Public ReadOnly Property elemAss As List(Of ClsElemAssorb)
        Get
            Return mElemAss
        End Get
    End Property

    Public ReadOnly Property Tott As Double
        Get
            Throw New NotImplementedException(NI)
        End Get
    End Property
    Public ReadOnly Property Tmax As Double
        Get
            Throw New NotImplementedException(NI)
        End Get
    End Property
    Public ReadOnly Property AreaTot As Double
        Get
            Throw New NotImplementedException(NI)
        End Get
    End Property

    ''' <summary>T60 of octave band Index (0 = 125 Hz .. 5 = 4 kHz), in s.</summary>
    Default Public ReadOnly Property T60(ByVal Index As Integer) As Double
        Get
            Throw New NotImplementedException(NI)
        End Get
    End Property

    Public Sub Grafico(ByVal pic As PictureBox, ByVal sFile As String, ByVal L As Integer, ByVal H As Integer)
        Throw New NotImplementedException(NI)
    End Sub

    Public Overrides Sub CalcIndice()
        Throw New NotImplementedException(NI)
    End Sub

    Public Function Clone() As ClsAssorb
        Throw New NotImplementedException(NI)
    End Function

End Class
