' Combines the elements of the inherited elementi list into one figure, Rw, and an index derived
' from it and from Vol. It also works out the Rw that one more element of area AreaF would need
' for the index to reach the reference value picked by DestUso. Setting Vol or CorrK recomputes Rw
' and the index. Setting IndForma, IndH or IndAlpha first re-reads DeltaLfs through ZenvozoIO.conn
' and then recomputes them. RwMinFin is refreshed only when AreaF or DestUso is set.
Imports it.zenvozo.base

Public Class ClsFacciata
    Inherits ClsRap

    Private mDeltaLfs As Integer
    Private mVol As Double
    Private mIndForma As Integer
    Private mIndAlpha, mIndH, mCorrK As Byte
    Private mArea, mRw, mAreaF As Double
    Private mRwMinFin As Double

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Each index setter re-reads DeltaLfs. The elements are cloned before CalcIndice so that Area
    ''' is known. AreaF and DestUso come last because RwMinFin depends on that Area.
    ''' </summary>
    Public Function Clone() As ClsFacciata
        Dim facciata As New ClsFacciata
        With facciata
            .descr = Me.descr
            .Mui = Me.Mui
            .Vol = mVol
            .CorrK = mCorrK
            .IndForma = mIndForma
            .IndAlpha = mIndAlpha
            .IndH = mIndH
            For Each par As it.zenvozo.base.ClsParete In Me.elementi
                Dim p2 As it.zenvozo.base.ClsParete = par.Clone
                .elementi.Add(p2)
            Next
            .CalcIndice()
            .AreaF = mAreaF
            .DestUso = mDestUso
        End With
        Return facciata
    End Function
    Public Property CorrK() As Byte
        Get
            Return mCorrK
        End Get
        Set(ByVal value As Byte)
            mCorrK = value
            CalcIndice()
        End Set
    End Property
    Public Overrides Property DestUso() As Byte
        Get
            Return mDestUso
        End Get
        Set(ByVal value As Byte)
            mDestUso = value
            ' Other DestUso values leave the previous reference value in place.
            Select Case mDestUso
                Case 1, 2
                    mIndiceRif = 40
                Case 3
                    mIndiceRif = 42
                Case 4
                    mIndiceRif = 45
                Case 5
                    mIndiceRif = 48
            End Select
            CalcRwMinFin()
        End Set
    End Property
    Public Property Vol() As Double
        Get
            Return mVol
        End Get
        Set(ByVal value As Double)
            mVol = value
            CalcIndice()
        End Set
    End Property
    Public ReadOnly Property Area() As Double
        Get
            Return mArea
        End Get
    End Property
    Public ReadOnly Property Rw() As Double
        Get
            Return mRw
        End Get
    End Property
    ''' <summary>
    ''' An element whose cat begins with P adds 10·10^(-Lnw/10); any other element adds
    ''' Area·10^(-Rw/10). The sum is divided by the area of the elements whose cat does not begin
    ''' with G and converted back with -10·log10, less CorrK. Example: a single 10 m² element with
    ''' Rw 50 gives 50 - CorrK.
    ''' </summary>
    Private Sub CalcRw()
        Dim sigma As Double
        mArea = 0
        For Each parete As it.zenvozo.base.ClsParete In elementi
            If parete.cat Like "P*" Then
                sigma += 10 * Math.Exp(-parete.acu.Lnw * 0.1 * Math.Log(10))
            Else
                sigma += parete.Area * Math.Exp(-parete.acu.Rw * 0.1 * Math.Log(10))
            End If
            If Not parete.cat Like "G*" Then
                mArea += parete.Area
            End If
        Next
        ' With no counted area, or a sum of zero, the method exits and mRw keeps its previous
        ' value.
        If mArea = 0 Then Exit Sub
        sigma /= mArea
        If sigma = 0 Then Exit Sub
        mRw = -10 * Math.Log(sigma) / Math.Log(10) - mCorrK
    End Sub
    Private Sub CalcDeltaLfs()
        ' A negative IndForma skips the lookup. The row is chosen by tipo and h, and the value is
        ' taken from column IndAlpha + 3 of that row.
        If mIndForma < 0 Then Exit Sub
        Dim cmd As New SQLite.SQLiteCommand("SELECT * FROM DeltaLfs " +
                                            "WHERE tipo = " & mIndForma & " AND h = " & mIndH, ZenvozoIO.conn)
        Dim reader As SQLite.SQLiteDataReader = cmd.ExecuteReader()
        reader.Read()
        mDeltaLfs = reader(mIndAlpha + 3)
        reader.Close()
        CalcIndice()
    End Sub

    Private Sub CalcD2mnTw()
        If mVol = 0 Then
            Exit Sub
        Else
            ' The index is Rw + DeltaLfs + 10·log10(Vol / (3·Area)); when Vol is zero the previous
            ' index is left unchanged.
            mIndice = mRw + mDeltaLfs + 10 * Math.Log(mVol / (3 * mArea)) / Math.Log(10)
        End If
    End Sub

    Public Overrides Sub CalcIndice()
        CalcRw()
        CalcD2mnTw()
    End Sub
    ''' <summary>
    ''' This solves for the Rw that the AreaF element needs so that the index over Area + AreaF
    ''' equals mIndiceRif. ar is the mean transmission that target allows, and sigma is the part the
    ''' existing elements already use. The remainder, scaled by total area over AreaF, is the new
    ''' element's allowed share. When ar does not exceed sigma the result is 0. The method relies on
    ''' mArea from the last CalcRw.
    ''' </summary>
    Private Sub CalcRwMinFin()
        Dim sigma, ar As Double

        If mAreaF = 0 Or mIndiceRif = 0 Then
            mRwMinFin = 0
        Else
            sigma = 0
            For Each parete As it.zenvozo.base.ClsParete In elementi
                If parete.cat Like "P*" Then
                    sigma += 10 * Math.Exp(-parete.acu.Lnw * 0.1 * Math.Log(10))
                Else
                    sigma += parete.Area * Math.Exp(-parete.acu.Rw * 0.1 * Math.Log(10))
                End If
            Next
            sigma /= mArea + mAreaF
            ar = Math.Exp(Math.Log(10) * (DeltaLfs + 10 * Math.Log(mVol / (3 * (mArea + mAreaF))) / Math.Log(10) - mCorrK - mIndiceRif) / 10)
            If ar - sigma > 0 Then
                mRwMinFin = -10 * Math.Log((mArea + mAreaF) * (ar - sigma) / mAreaF) / Math.Log(10)
            Else
                mRwMinFin = 0
            End If
        End If
    End Sub
    Public ReadOnly Property RwMinFin() As Double
        Get
            Return mRwMinFin
        End Get
    End Property
    Public Property AreaF() As Double
        Get
            Return mAreaF
        End Get
        Set(ByVal value As Double)
            mAreaF = value
            CalcRwMinFin()
        End Set
    End Property

    Public Property IndForma() As Integer
        Get
            Return mIndForma
        End Get
        Set(ByVal value As Integer)
            mIndForma = value
            CalcDeltaLfs()
        End Set
    End Property
    Public Property IndH() As Byte
        Get
            Return mIndH
        End Get
        Set(ByVal value As Byte)
            mIndH = value
            CalcDeltaLfs()
        End Set
    End Property

    Public Property IndAlpha() As Byte
        Get
            Return mIndAlpha
        End Get
        Set(ByVal value As Byte)

            mIndAlpha = value
            CalcDeltaLfs()
        End Set
    End Property

    Public ReadOnly Property DeltaLfs() As Integer
        Get
            Return mDeltaLfs
        End Get
    End Property

End Class
