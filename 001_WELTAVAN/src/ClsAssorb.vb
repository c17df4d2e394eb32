''' <summary>
''' Reverberation time T60 of a room, per octave band, from its volume and absorbing elements.
''' </summary>
Public Class ClsAssorb
    Inherits ClsRap

    Private mElemAss As New List(Of ClsElemAssorb)
    Private mTipoScuola As Byte

    ''' <summary>0 other, 1 speech, 2 sport.</summary>
    Public Property Tipo As Byte
    ''' <summary>Volume of the room in m3.</summary>
    Public Property Vol As Double

    ''' <summary>0 other, 1 classroom, 2 gym; with DestUso 5 (schools) it sets the limit IndiceRif.</summary>
    Public Property TipoScuola As Byte
        Get
            Return mTipoScuola
        End Get
        Set(value As Byte)
            mTipoScuola = value
            ImpostaRif()
        End Set
    End Property

    Public Overrides Property DestUso As Byte
        Get
            Return mDestUso
        End Get
        Set(value As Byte)
            mDestUso = value
            ImpostaRif()
        End Set
    End Property

    ''' <summary>
    ''' Mean T60 allowed in schools (DPCM 5-12-97, Circ. Min. LL.PP. 3150/1967): 1.2 s in the
    ''' classrooms, 2.2 s in the gyms; 0 elsewhere.
    ''' </summary>
    Private Sub ImpostaRif()
        mIndiceRif = 0
        If mDestUso = 5 Then
            If mTipoScuola = 1 Then mIndiceRif = 1.2
            If mTipoScuola = 2 Then mIndiceRif = 2.2
        End If
    End Sub

    Public ReadOnly Property elemAss As List(Of ClsElemAssorb)
        Get
            Return mElemAss
        End Get
    End Property

    ''' <summary>
    ''' Optimum T60 of the furnished, unoccupied room, 500 Hz .. 1 kHz (UNI 11367 appendix): speech
    ''' 0.32 lg V + 0.03 for 50..2000 m3, sport 1.27 lg V - 2.49 for 2000..10000 m3; 0 = not defined.
    ''' </summary>
    Public ReadOnly Property Tott As Double
        Get
            If Tipo = 1 And Vol >= 50 And Vol <= 2000 Then Return 0.32 * Math.Log10(Vol) + 0.03
            If Tipo = 2 And Vol >= 2000 And Vol <= 10000 Then Return 1.27 * Math.Log10(Vol) - 2.49
            Return 0
        End Get
    End Property
    ''' <summary>Maximum T60, 1.2 times the optimum.</summary>
    Public ReadOnly Property Tmax As Double
        Get
            Return 1.2 * Tott
        End Get
    End Property
    ''' <summary>Total area of the surfaces (objects counted by number are left out).</summary>
    Public ReadOnly Property AreaTot As Double
        Get
            Dim a As Double
            For Each el As ClsElemAssorb In mElemAss
                If el.Tipo = 0 Then a += el.Area
            Next
            Return a
        End Get
    End Property

    ''' <summary>T60 of octave band Index (0 = 125 Hz .. 5 = 4 kHz), in s: Sabine, 0.16 V / A.</summary>
    Default Public ReadOnly Property T60(ByVal Index As Integer) As Double
        Get
            Dim a As Double
            For Each el As ClsElemAssorb In mElemAss
                a += el.Aass(Index)
            Next
            If a <= 0 Then Return 0
            Return 0.16 * Vol / a
        End Get
    End Property

    ''' <summary>Draws T60 per band (black) with Tott (green) and Tmax (red) on pic and/or into the JPEG file sFile.</summary>
    Public Sub Grafico(ByVal pic As PictureBox, ByVal sFile As String, ByVal L As Integer, ByVal H As Integer)
        Dim t(5) As Double, valMax As Double = Tmax
        For i As Integer = 0 To 5
            t(i) = T60(i)
            If t(i) > valMax Then valMax = t(i)
        Next
        If valMax <= 0 Then valMax = 1
        GrafAss(pic, sFile, L, H, valMax, t, Tott, Tmax)
    End Sub

    ''' <summary>Indice = mean T60 of the bands 250 Hz .. 2 kHz.</summary>
    Public Overrides Sub CalcIndice()
        mIndice = (T60(1) + T60(2) + T60(3) + T60(4)) / 4
        ImpostaRif()
    End Sub

    Public Function Clone() As ClsAssorb
        Dim nuovo As New ClsAssorb
        With nuovo
            .descr = descr
            .Mui = Mui
            .Tipo = Tipo
            .Vol = Vol
            .DestUso = DestUso
            .TipoScuola = TipoScuola
            .Indice = Indice
            For Each el As ClsElemAssorb In mElemAss
                .elemAss.Add(el.Clone)
            Next
        End With
        Return nuovo
    End Function

End Class
