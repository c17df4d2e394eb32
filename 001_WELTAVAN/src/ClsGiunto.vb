' Describes a junction by its type number. Setting Tipo picks a fixed description text and loads
' the coefficient rows for that type from the giunti table into slots 1 onward; the default Trasm
' indexer returns those slots. Separately, S1 and Carico feed a small DeltaL formula that is
' recomputed whenever either one is set. Lungh is only stored.
Imports it.zenvozo.base

Public Class ClsGiunto
    Private mDescr As String
    Private mTipo As Integer
    Private mlungh As Double
    ''' <summary>
    ''' Slot j holds path j (1 to 3, ENUMKij), filled in trasm order by the Tipo setter.
    ''' </summary>
    Private mTrasm(3) As StrTrasm
    Private mS1 As Double
    Private mCarico As Double
    Private mDeltaL As Double

    ''' <summary>
    ''' Going through the setters means Tipo re-queries the database into the copy's own mTrasm
    ''' array and Descr is set again. DeltaL is recomputed from S1 and Carico.
    ''' </summary>
    Public Function Clone() As ClsGiunto
        Return New ClsGiunto() With {.Tipo = Me.Tipo, .Lungh = Me.Lungh, .S1 = Me.S1, .Carico = Me.Carico}
    End Function
    Public Property Lungh() As Double
        Get
            Return mlungh
        End Get
        Set(ByVal value As Double)
            mlungh = value
        End Set
    End Property

    Public ReadOnly Property Descr() As String
        Get
            Return mDescr
        End Get
    End Property

    Public Property Tipo() As Integer
        Get
            Return mTipo
        End Get
        Set(ByVal value As Integer)
            mTipo = value

            ' Values outside 1 to 25 leave the previous description, which is Nothing on a new
            ' object.
            Select Case mTipo
                Case 1
                    mDescr = "Collegamento rigido a croce tra strutture omogenee"
                Case 2
                    mDescr = "Collegamento rigido a T tra strutture omogenee (caso A)"
                Case 3
                    mDescr = "Collegamento rigido a T tra strutture omogenee (caso B)"
                Case 4
                    mDescr = "Collegamento a croce tra strutture omogenee con strati " +
                        "flessibili interposti, trasmissione su struttura omogenea"
                Case 5
                    mDescr = "Collegamento a croce tra strutture omogenee con strati " +
                        "flessibili interposti, trasmissione su strati flessibili"
                Case 6
                    mDescr = "Collegamento a T tra strutture omogenee con strati " +
                        "flessibili interposti (caso A)"
                Case 7
                    mDescr = "Collegamento a T tra strutture omogenee con strati " +
                        "flessibili interposti (caso B)"
                Case 8
                    mDescr = "Collegamento a T tra strutture omogenee con strati " +
                        "flessibili interposti (caso C)"
                Case 9
                    mDescr = "Collegamento a T tra strutture omogenee con strati " +
                        "flessibili interposti (caso D)"
                Case 10
                    mDescr = "Collegamento a croce tra strutture omogenee e pareti leggere, " +
                        "trasmissione attraverso strutture omogenee"
                Case 11
                    mDescr = "Collegamento a croce tra strutture omogenee e pareti leggere, " +
                        "trasmissione attraverso pareti leggere"
                Case 12
                    mDescr = "Collegamento a T tra strutture omogenee e pareti leggere, " +
                        "trasmissione attraverso strutture omogenee"
                Case 13
                    mDescr = "Collegamento a T tra strutture omogenee e pareti leggere, " +
                        "trasmissione attraverso pareti leggere"
                Case 14
                    mDescr = "Struttura omogenea con angolo"
                Case 15
                    mDescr = "Struttura omogenea con cambio di spessore"
                Case 16
                    mDescr = "Collegamento a croce tra elementi in CLT (caso A)"
                Case 17
                    mDescr = "Collegamento a croce tra elementi in CLT (caso B)"
                Case 18
                    mDescr = "Collegamento a T tra elementi in CLT (caso A)"
                Case 19
                    mDescr = "Collegamento a T tra elementi in CLT (caso B)"
                Case 20
                    mDescr = "Collegamento a croce tra elementi leggeri in legno"
                Case 21
                    mDescr = "Collegamento a T tra elementi leggeri in legno (Caso A)"
                Case 22
                    mDescr = "Collegamento a T tra elementi leggeri in legno (Caso B)"
                Case 23
                    mDescr = "UNI TR 11175 - Collegamento a croce tra elementi leggeri"
                Case 24
                    mDescr = "UNI TR 11175 - Collegamento a T tra elementi leggeri (Caso A)"
                Case 25
                    mDescr = "UNI TR 11175 - Collegamento a T tra elementi leggeri (Caso B)"
            End Select
            ' Needs ZenvozoIO.conn open. ORDER BY trasm makes slot i the i-th path in trasm
            ' order, which is what the Trasm indexer returns to CalcKij (paths 1 to 3).
            Dim cmd As New SQLite.SQLiteCommand("SELECT * FROM giunti " +
                                                       "WHERE giunto=" & mTipo & " ORDER BY trasm", ZenvozoIO.conn)
            Dim reader As SQLite.SQLiteDataReader = cmd.ExecuteReader()
            Dim i As Integer = 1
            ' Each row fills the next slot, starting from slot 1.
            While reader.Read()
                ' Each column is assigned from the reader's Object value by implicit conversion to
                ' the field's type; slot 0 is never filled.
                mTrasm(i).c0 = reader("c0")
                mTrasm(i).c1 = reader("c1")
                mTrasm(i).c2 = reader("c2")
                mTrasm(i).cAbs = reader("cAbs")
                mTrasm(i).max = reader("max")
                mTrasm(i).min = reader("min")
                mTrasm(i).tipoM = reader("tipoM")
                mTrasm(i).bMassaMedia = reader("bMassaMedia")
                mTrasm(i).nrDeltaL = reader("nrDeltaL")
                i += 1
            End While
            ' Slots past the last row returned keep whatever an earlier Tipo wrote there.
            reader.Close()
        End Set
    End Property
    ''' <summary>
    ''' One row of the giunti table; each field is loaded from the column of the same name.
    ''' </summary>
    Structure StrTrasm
        Public c0 As Double
        Public c1 As Double
        Public c2 As Double
        Public cAbs As Double
        Public min As Double
        Public max As Double
        Public tipoM As Integer
        Public bMassaMedia As Byte
        Public nrDeltaL As Byte
    End Structure
    ''' <summary>
    ''' Index runs 1 to 3, in the order of the trasm column.
    ''' </summary>
    Default Public ReadOnly Property Trasm(Index As Integer) As StrTrasm
        Get
            ' Because StrTrasm is a structure, the caller receives a copy, and changing it does
            ' not alter the stored slot.
            Trasm = mTrasm(Index)
        End Get
    End Property
    Private Sub CalcDeltaL()
        ' beta = 20 - Carico/100. DeltaL is beta when S1 is below 50 and 0.66·beta from 50 up.
        ' Example: Carico 500 and S1 60 give beta 15 and DeltaL 9.9. A Carico above 2000 makes
        ' both negative.
        Dim alm As Double = 100
        Dim beta As Double = 20 - mCarico / alm
        If mS1 < 50 Then
            mDeltaL = beta
        Else
            mDeltaL = 0.66 * beta
        End If
    End Sub

    Public Property S1() As Double
        Get
            Return mS1
        End Get
        Set(ByVal value As Double)
            mS1 = value
            ' Either input triggers a full recompute, so S1 and Carico can be set in any order.
            CalcDeltaL()
        End Set
    End Property
    Public Property Carico() As Double
        Get
            Return mCarico
        End Get
        Set(ByVal value As Double)
            mCarico = value
            CalcDeltaL()
        End Set
    End Property
    Public ReadOnly Property DeltaL() As Double
        Get
            Return mDeltaL
        End Get
    End Property

End Class
