' Holds a series of readings and reduces them to one result, Xh. Each reading in X is shifted by a
' correction chosen by Tipo, then averaged, given a spread and a coverage factor. Every setter
' ends in the chain VerifCh → CalcK → CalcSs → CalcX, so all derived fields are current after any
' assignment; the X and Tipo setters enter the chain at CalcSs. Mh, Ch and Bfiducia together
' decide how many readings the arrays hold, and a reading of zero or less counts as not entered.
' CalcK reads its factor from the tStud table through ZenvozoIO.conn, which must be open whenever
' Bfiducia is non-zero and Ch is 3 or more.
Imports it.zenvozo.base

Public Class ClsCampione
    Public descr As String
    Private mTipo As Integer
    Private mBfiducia As Byte
    Private mCorr As Double
    ''' <summary>
    ''' Counts start at 1, so a new object holds a single reading; readings are indexed from 1 and
    ''' slot 0 of the arrays is never used.
    ''' </summary>
    Private mCh As Integer = 1, mMh As Integer = 1, mMui As Integer = 1
    Private mX(1), mXc(1) As Double
    Private mXe, mSs, mK, mUs, mXh As Double
    Public bCompl As Boolean = True
    ''' <summary>
    ''' Mh is set before Ch because VerifCh may move Ch when Mh changes. Ch and VerifCh then size
    ''' the arrays before the readings are copied in. Xc, Xe, Ss, K, Us and Xh are rebuilt by the
    ''' setters rather than copied.
    ''' </summary>
    Public Function Clone() As ClsCampione
        Dim campione As New ClsCampione(0)
        With campione
            .Bfiducia = mBfiducia
            .descr = descr
            .Tipo = mTipo
            .Mh = mMh
            .Ch = mCh
            .Mui = mMui
            For i As Integer = 1 To .Ch
                .X(i) = mX(i)
            Next
        End With
        Return campione
    End Function

    Public Property Bfiducia() As Byte
        Get
            Return mBfiducia
        End Get
        Set(ByVal value As Byte)
            mBfiducia = value
            ' With Bfiducia zero, VerifCh forces Ch to Mh and resizes. Any other value keeps Ch
            ' and only refreshes K and everything after it.
            If mBfiducia = 0 Then
                If mCh < mMh Then mCh = mMh
                VerifCh()
            Else
                CalcK()
            End If
        End Set
    End Property

    Public ReadOnly Property Xe As Double
        Get
            Return mXe
        End Get
    End Property
    Public ReadOnly Property Ss As Double
        Get
            Return mSs
        End Get
    End Property
    Public ReadOnly Property Us As Double
        Get
            Return mUs
        End Get
    End Property
    Private Sub CalcX()
        Dim sigma As Double
        Dim n As Integer
        ' Us is zero whenever K is zero (Bfiducia 0 or fewer than 3 readings) or Ss is zero; Xh
        ' then falls back to a logarithmic mean of the corrected readings.
        mUs = Math.Round(mSs * mK, 1)
        If mUs = 0 Then
            n = 0
            ' Types below 3, and types 6 and 8, use -10·log10 of the mean of 10^(-Xc/10), which
            ' leans toward the smaller reading: Xc of 50 and 60 give about 52.6.
            If mTipo < 3 Or Tipo = 6 Or Tipo = 8 Then
                For i As Integer = 1 To mCh
                    If mX(i) > 0 Then
                        sigma += Math.Exp(-mXc(i) * Math.Log(10) / 10)
                        n += 1
                    End If
                Next
                If n = 0 Then
                    mXh = 0
                Else
                    mXh = -10 * Math.Log10(sigma / n)
                End If
            Else
                ' Other types use 10·log10 of the mean of 10^(Xc/10), which leans toward the
                ' larger reading: 50 and 60 give about 57.4.
                For i As Integer = 1 To mCh
                    If mX(i) > 0 Then
                        sigma += Math.Exp(mXc(i) * Math.Log(10) / 10)
                        n += 1
                    End If
                Next
                If n = 0 Then
                    mXh = 0
                Else
                    mXh = 10 * Math.Log10(sigma / n)
                End If
            End If
        Else
            ' With a non-zero Us the mean is moved by Us toward the same side the log mean leans
            ' to: down for types below 3 and types 6 and 8, up otherwise.
            If mTipo < 3 Or Tipo = 6 Or Tipo = 8 Then
                mXh = mXe - mUs
            Else
                mXh = mXe + mUs
            End If
        End If
    End Sub
    ''' <summary>
    ''' K is read from the tStud row whose prove column equals Ch, capped at 30, taking the column
    ''' at position Bfiducia and rounding it to two decimals. CalcSs must follow so that Us picks up
    ''' the new K.
    ''' </summary>
    Private Sub CalcK()
        Dim ncolonne As Integer
        Dim cmd As SQLite.SQLiteCommand
        Dim reader As SQLite.SQLiteDataReader
        If mBfiducia = 0 Or mCh < 3 Then
            mK = 0
        Else
            ncolonne = mCh
            If ncolonne > 30 Then ncolonne = 30
            cmd = New SQLite.SQLiteCommand("SELECT * FROM tStud WHERE prove=" & ncolonne, ZenvozoIO.conn)
            Using cmd
                reader = cmd.ExecuteReader()
                Using reader
                    If reader.IsClosed = False Then
                        reader.Read()
                        mK = Math.Round(CDbl(reader(mBfiducia)), 2)
                    End If
                End Using
            End Using
        End If
        CalcSs()
    End Sub
    Public ReadOnly Property Corr() As Double
        Get
            Return mCorr
        End Get
    End Property
    Default Public ReadOnly Property Xc(Index As Integer) As Double
        Get
            Return mXc(Index)
        End Get
    End Property
    ''' <summary>
    ''' Index 0 refreshes every corrected reading, as needed after a change to Tipo or Ch. A
    ''' positive Index refreshes only that reading, after a single X assignment.
    ''' </summary>
    Private Sub CalcSs(Optional Index As Integer = 0)
        Dim sigma As Double
        Dim n As Integer
        If Index = 0 Then
            For j As Integer = 1 To mCh
                mXc(j) = mX(j) + mCorr
            Next
        Else
            mXc(Index) = mX(Index) + mCorr
        End If
        ' Only readings above zero enter n and the sums, so a zero entry is treated as not yet
        ' measured.
        n = 0
        For i As Integer = 1 To mCh
            If mX(i) > 0 Then
                sigma += mXc(i)
                n += 1
            End If
        Next
        If mCh > 0 Then
            If n = 0 Then
                mXe = 0
            Else
                mXe = Math.Round(sigma / n, 1)
            End If
            If mCh = 1 Or mMh = 1 Then
                mSs = 0
            Else
                sigma = 0
                ' bCompl is reset here and cleared if any reading up to Ch is zero or less. It is
                ' updated only on this branch, so with Ch or Mh equal to 1 it keeps its last
                ' value.
                bCompl = True
                For i As Integer = 1 To mCh
                    If mX(i) > 0 Then
                        sigma += (mXe - mXc(i)) ^ 2
                    Else
                        bCompl = False
                    End If
                Next
                If n = 1 Then
                    mSs = 0
                Else
                    ' The spread carries the factor (Mh - n)/(Mh - 1), so it vanishes when n
                    ' equals Mh. Example: Xc of 50 and 52 with Mh 10 give Xe 51 and a sum of
                    ' squares of 2, so Ss = sqrt(2·8/(1·9)) ≈ 1.33.
                    mSs = Math.Round(Math.Sqrt(sigma * (mMh - n) / ((n - 1) * (mMh - 1))), 2)
                End If
            End If
        End If
        CalcX()
    End Sub
    Public Property X(index As Integer) As Double
        Get
            Return mX(index)
        End Get
        Set(ByVal value As Double)
            mX(index) = value
            ' Only the written reading's corrected value is refreshed before the statistics and Xh
            ' are recomputed.
            CalcSs(index)
        End Set
    End Property
    Public Property Mh() As Integer
        Get
            Return mMh
        End Get
        Set(ByVal value As Integer)
            mMh = value
            VerifCh()
        End Set
    End Property
    Public Property Mui() As Integer
        Get
            Return mMui
        End Get
        Set(ByVal value As Integer)
            mMui = value
            VerifCh()
        End Set
    End Property
    Public Property Ch() As Integer
        Get
            Return mCh
        End Get
        Set(ByVal value As Integer)
            mCh = value
            VerifCh()
        End Set
    End Property
    Private Sub VerifCh()
        ' Without Bfiducia, or with Mh of 3 or less, Ch equals Mh. Otherwise Ch is at least 3 and
        ' at least Mh/10 rounded up. Example: Mh 45 gives 4.5, which CInt rounds to 4 (banker's
        ' rounding); 4 is still below 4.5, so Ch becomes 5.
        If mBfiducia = 0 Or mMh <= 3 Then
            mCh = mMh
        Else
            If mCh < 3 Then
                mCh = 3
            End If
            If mCh < mMh / 10 Then
                mCh = CInt(mMh / 10)
                If mCh < mMh / 10 Then
                    mCh += 1
                End If
            End If
        End If
        If mMui > mMh Then
            mMui = mMh
        End If
        ' ReDim Preserve keeps the readings already entered up to the new Ch and drops any beyond
        ' it.
        ReDim Preserve mX(mCh)
        ReDim Preserve mXc(mCh)
        CalcK()
    End Sub
    Public Property Tipo() As Integer
        Get
            Return mTipo
        End Get
        Set(ByVal value As Integer)

            mTipo = value
            ' Types not listed leave the previous correction in place; a new object starts with a
            ' correction of 0.
            Select Case mTipo
                Case 1
                    mCorr = -1
                Case 0, 2, 6, 8
                    mCorr = -1
                Case 3, 7
                    mCorr = 1
                Case 4
                    mCorr = 1.1
                Case 5
                    mCorr = 2.4
            End Select
            CalcSs()

        End Set
    End Property
    Public ReadOnly Property Xh() As Double
        Get
            Return mXh
        End Get
    End Property
    Public Sub New(ByVal bf As Byte)
        mBfiducia = bf
    End Sub
End Class
