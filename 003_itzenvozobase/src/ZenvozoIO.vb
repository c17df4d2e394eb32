Imports System.Data.Common
Imports System.Data.SQLite

''' <summary>
''' Paths and connections of the program, and the archive of materials and layered elements in
''' the user and catalogue databases.
''' </summary>
Public NotInheritable Class ZenvozoIO

#Region "Percorsi e connessioni"
    ''' <summary>Folder of the program (DATI, PROG, MANUALE beside it).</summary>
    Public Shared percorsoAppl As String
    ''' <summary>The user's own folder, holding percorsoDb.txt.</summary>
    Public Shared percorsoUte As String
    ''' <summary>Folder of the user database telsatixU.db.</summary>
    Public Shared percorsoDb As String
    ''' <summary>The catalogue database (telsatix.db).</summary>
    Public Shared conn As SQLiteConnection
    ''' <summary>The user database (telsatixU.db); closed until ApriConnTelsatixUte opens it.</summary>
    Public Shared connUte As New SQLiteConnection
    ''' <summary>True once the shared user database has been taken over into the Temp folder.</summary>
    Public Shared bDatiServer As Boolean
#End Region

#Region "Materiali"
    ''' <summary>
    ''' Reads material ID of category cat from the materiali table of cnn (the catalogue when norma
    ''' names its source, e.g. "6946", the user database when norma is ""). Specific heat is kept in
    ''' kcal/(kg K) in the databases and returned in J/(kg K); a catalogue row that gives surface
    ''' mass or resistance instead of density or conductivity has them derived from its thickness.
    ''' </summary>
    Public Shared Function ApriMateriale(ByVal cat As String, ByVal ID As Integer, ByVal cnn As SQLiteConnection, ByVal norma As String, ByVal filtro As String) As List(Of ClsMateriale)
        Dim lista As New List(Of ClsMateriale)
        Dim cmd As New SQLiteCommand("SELECT * FROM materiali WHERE cat=@cat AND ID=@ID", cnn)
        cmd.Parameters.AddWithValue("@cat", cat)
        cmd.Parameters.AddWithValue("@ID", ID)
        If norma <> "" Then
            cmd.CommandText &= " AND norma=@norma"
            cmd.Parameters.AddWithValue("@norma", norma)
        End If
        Using dr As SQLiteDataReader = cmd.ExecuteReader
            Do While dr.Read
                Dim mat As New ClsMateriale
                mat.ID = CInt(Campo(dr, "ID", 0))
                mat.cat = Campo(dr, "cat", cat).ToString
                mat.descr = Campo(dr, "descr", "").ToString
                LeggiDati(mat, dr)
                mat.mVent = CInt(Campo(dr, "vent", 0))
                If mat.Spess > 0 Then
                    If mat.Rho = 0 Then mat.Rho = CDbl(Campo(dr, "massaSup", 0)) / mat.Spess
                    If mat.Lambda = 0 And CDbl(Campo(dr, "res", 0)) > 0 Then mat.Lambda = mat.Spess / CDbl(Campo(dr, "res", 0))
                End If
                lista.Add(mat)
            Loop
        End Using
        Return lista
    End Function

    ''' <summary>
    ''' Fills mat with material ID of the materiali table of an Access file (a company file or an
    ''' old echo7ute.mdb): keyed by ind, named in nome, specific heat in kcal/(kg K) as in the
    ''' Telsatix catalogue. With no such row mat stays as it is.
    ''' </summary>
    Public Shared Sub ApriMaterialeMdb(ByVal mat As ClsMateriale, ByVal ID As Integer, ByVal cnn As DbConnection)
        Dim cmd As DbCommand = cnn.CreateCommand()
        cmd.CommandText = "SELECT * FROM materiali WHERE ind=?"
        Dim p As DbParameter = cmd.CreateParameter()
        p.Value = ID
        cmd.Parameters.Add(p)
        Using dr As DbDataReader = cmd.ExecuteReader
            If Not dr.Read Then Return
            mat.cat = Campo(dr, "cat", mat.cat).ToString
            mat.descr = Campo(dr, "nome", "").ToString
            LeggiDati(mat, dr)
        End Using
    End Sub

    ''' <summary>
    ''' Writes mat as row ID of the user's materiali table (the callers delete an older row of the
    ''' same ID first), as a user material (azienda UTE), specific heat in kcal/(kg K). A missing
    ''' table is created. The last argument is 0 at every caller.
    ''' </summary>
    Public Shared Sub SalvaMateriale(ByVal cnn As SQLiteConnection, ByVal mat As ClsMateriale, ByVal ID As Integer, ByVal bUte As Integer)
        Dim cmd As New SQLiteCommand("INSERT INTO materiali (ID,cat,descr,spess,rho,lambda,C,mu,rigDin,azienda) VALUES (@ID,@cat,@descr,@spess,@rho,@lambda,@C,@mu,@rigDin,'UTE')", cnn)
        cmd.Parameters.AddWithValue("@ID", ID)
        cmd.Parameters.AddWithValue("@cat", mat.cat)
        cmd.Parameters.AddWithValue("@descr", mat.descr)
        cmd.Parameters.AddWithValue("@spess", mat.Spess)
        cmd.Parameters.AddWithValue("@rho", mat.Rho)
        cmd.Parameters.AddWithValue("@lambda", mat.Lambda)
        cmd.Parameters.AddWithValue("@C", mat.C / ZenvozoUtil.CalToJ)
        cmd.Parameters.AddWithValue("@mu", mat.Mu)
        cmd.Parameters.AddWithValue("@rigDin", mat.RigDin)
        Try
            cmd.ExecuteNonQuery()
        Catch ex As SQLiteException When ex.Message Like "*no such table*"
            CreaTabMateriali(cnn)
            cmd.ExecuteNonQuery()
        End Try
    End Sub

    ''' <summary>Creates the user's materiali table (if missing), with the columns the archive forms read.</summary>
    Public Shared Sub CreaTabMateriali(ByVal cnn As SQLiteConnection)
        Dim cmd As New SQLiteCommand("CREATE TABLE IF NOT EXISTS materiali (ID INT DEFAULT 0, cat VARCHAR(5), descr TEXT, " &
            "spess DOUBLE DEFAULT 0, rho DOUBLE DEFAULT 0, lambda DOUBLE DEFAULT 0, C DOUBLE DEFAULT 0, mu DOUBLE DEFAULT 0, " &
            "rigDin DOUBLE DEFAULT 0, azienda VARCHAR(255) DEFAULT 'UTE')", cnn)
        cmd.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Thickness, density, conductivity, specific heat (kept in kcal/(kg K) in the archives),
    ''' vapour resistance and dynamic stiffness of mat from the current row of dr.
    ''' </summary>
    Private Shared Sub LeggiDati(ByVal mat As ClsMateriale, ByVal dr As DbDataReader)
        mat.Spess = CDbl(Campo(dr, "spess", 0))
        mat.Rho = CDbl(Campo(dr, "rho", 0))
        mat.Lambda = CDbl(Campo(dr, "lambda", 0))
        mat.C = CDbl(Campo(dr, "C", 0)) * ZenvozoUtil.CalToJ
        mat.Mu = CDbl(Campo(dr, "mu", 0))
        mat.RigDin = CDbl(Campo(dr, "rigDin", 0))
    End Sub

    ''' <summary>
    ''' Reads the acoustic columns of an element's row into par.acu (par.cat already set). Added
    ''' layers (A*) keep DeltaRw and DeltaLw in the Rw and Lnw columns, as modEcho.CaricaElementi
    ''' lists them; small elements (P*) keep Dnew in Lnw. datoAdd holds the dynamic stiffness or
    ''' the cavity thickness, and the formulas of DeltaLw and CalcDeltaRw read the element's own
    ''' mass (par.MassaSup already set), as modIO reads the project files.
    ''' </summary>
    Private Shared Sub LeggiAcu(ByVal par As ClsParete, ByVal dr As DbDataReader)
        With par.acu
            .MassaSup = par.MassaSup
            If par.cat Like "A*" Then
                .DeltaRw = CDbl(Campo(dr, "Rw", 0))
                .DeltaLw = CDbl(Campo(dr, "Lnw", 0))
            Else
                .Rw = CDbl(Campo(dr, "Rw", 0))
                .Lnw = CDbl(Campo(dr, "Lnw", 0))
            End If
            .TipoDeltaR = CByte(Campo(dr, "tipoDeltaR", 0))
            .TipoDeltaL = CByte(Campo(dr, "tipoDeltaL", 0))
            .RigDin = CDbl(Campo(dr, "datoAdd", 0))
            .SpessD(0) = .RigDin
        End With
    End Sub

    ''' <summary>The value of column nome of the current row, or predef when the column is missing or null.</summary>
    Private Shared Function Campo(ByVal dr As DbDataReader, ByVal nome As String, ByVal predef As Object) As Object
        For i As Integer = 0 To dr.FieldCount - 1
            If String.Equals(dr.GetName(i), nome, StringComparison.OrdinalIgnoreCase) Then
                If dr.IsDBNull(i) Then Return predef
                Return dr.GetValue(i)
            End If
        Next
        Return predef
    End Function
#End Region

#Region "Pareti"
    ''' <summary>
    ''' Fills par with element ID of table tabella ("pareti") of cnn and its layers (tabella &amp;
    ''' "Mat", in nr order). A row without a category keeps cat; the last argument is Nothing at
    ''' every caller. The acoustic data are set one by one, so values the caller set (bRwInt,
    ''' RwInt) stay.
    ''' </summary>
    Public Shared Sub ApriParete(ByVal par As ClsParete, ByVal ID As Integer, ByVal cnn As SQLiteConnection, ByVal cat As String, ByVal tabella As String, ByVal azienda As String)
        Dim cmd As New SQLiteCommand("SELECT * FROM " & tabella & " WHERE IDpar=@ID", cnn)
        cmd.Parameters.AddWithValue("@ID", ID)
        Using dr As SQLiteDataReader = cmd.ExecuteReader
            If Not dr.Read Then Return
            With par
                .cat = Campo(dr, "cat", "").ToString
                If .cat = "" Then .cat = cat
                .descr = Campo(dr, "descr", Campo(dr, "titolo", "")).ToString
                .descrDett = Campo(dr, "descrDett", "").ToString
                .file = Campo(dr, "file", "").ToString
                .azienda = Campo(dr, "azienda", "").ToString
                .Spess = CDbl(Campo(dr, "spess", 0))
                .MassaSup = CDbl(Campo(dr, "massaSup", 0))
                .Area(0) = CDbl(Campo(dr, "areaTot", 0))
                .Orient = CInt(Campo(dr, "orient", 0))
                LeggiAcu(par, dr)
            End With
        End Using
        par.materiali.Clear()
        cmd.CommandText = "SELECT * FROM " & tabella & "Mat WHERE IDpar=@ID ORDER BY nr"
        Try
            Using dr As SQLiteDataReader = cmd.ExecuteReader
                Do While dr.Read
                    Dim mat As New ClsMateriale
                    mat.ID = CInt(Campo(dr, "ID", 0))
                    mat.cat = Campo(dr, "cat", "").ToString
                    mat.descr = Campo(dr, "descr", "").ToString
                    LeggiDati(mat, dr)
                    mat.mVent = CInt(Campo(dr, "vent", 0))
                    mat.EpsEst = CDbl(Campo(dr, "epsEst", 0.9))
                    mat.EpsInt = CDbl(Campo(dr, "epsInt", 0.9))
                    mat.bUte = CByte(Campo(dr, "bUte", 0))
                    mat.Orient = par.Orient
                    par.materiali.Add(mat)
                Loop
            End Using
        Catch ex As SQLiteException When ex.Message Like "*no such table*"
            ' An archive of elements without layers.
        End Try
    End Sub

    ''' <summary>
    ''' Fills par with element ID of the pareti table of an Access file, keyed by ID or (older
    ''' files) by IDpar, its name in titolo or descr, its picture code in cod, and its layers from
    ''' strati (keyed by the element's key, in nr order, density rebuilt from surface mass as
    ''' modIO.ApriStratiMdb does). par takes the category cat the caller gives; azienda stands for a
    ''' file without an azienda column (Nothing at the caller).
    ''' </summary>
    Public Shared Sub ApriPareteMdb(ByVal par As ClsParete, ByVal ID As Integer, ByVal cnn As DbConnection, ByVal cat As String, ByVal azienda As String)
        Dim cmd As DbCommand = cnn.CreateCommand()
        Dim p As DbParameter = cmd.CreateParameter()
        p.Value = ID
        cmd.Parameters.Add(p)
        Dim dr As DbDataReader
        cmd.CommandText = "SELECT * FROM pareti WHERE ID=?"
        Try
            dr = cmd.ExecuteReader
        Catch ex As Exception
            cmd.CommandText = "SELECT * FROM pareti WHERE IDpar=?"
            dr = cmd.ExecuteReader
        End Try
        Using dr
            If Not dr.Read Then Return
            With par
                .cat = cat
                .descr = Campo(dr, "titolo", Campo(dr, "descr", "")).ToString
                .descrDett = Campo(dr, "descrDett", "").ToString
                .file = Campo(dr, "cod", "").ToString
                .azienda = Campo(dr, "azienda", If(azienda, "")).ToString
                .Orient = CInt(Campo(dr, "orient", 0))
                .Spess = CDbl(Campo(dr, "spess", 0))
                .MassaSup = CDbl(Campo(dr, "massaSup", 0))
                LeggiAcu(par, dr)
            End With
        End Using
        par.materiali.Clear()
        cmd.CommandText = "SELECT * FROM strati WHERE ID=? ORDER BY nr"
        Try
            Using drS As DbDataReader = cmd.ExecuteReader
                Do While drS.Read
                    Dim mat As New ClsMateriale
                    mat.cat = Campo(drS, "cat", "").ToString
                    mat.descr = Campo(drS, "descr", "").ToString
                    LeggiDati(mat, drS)
                    If mat.Spess > 0 Then mat.Rho = CDbl(Campo(drS, "massaSup", 0)) / mat.Spess
                    mat.EpsEst = CDbl(Campo(drS, "epsEst", 0.9))
                    mat.EpsInt = CDbl(Campo(drS, "epsInt", 0.9))
                    mat.bUte = CByte(Campo(drS, "bUte", 0))
                    mat.Orient = par.Orient
                    par.materiali.Add(mat)
                Loop
            End Using
        Catch ex As Exception
            ' As in modIO.ApriStratiMdb: a file without layers leaves the element with none.
        End Try
    End Sub

    ''' <summary>
    ''' Writes par as element IDpar of the pareti table of cnn, its layers into paretiMat (older
    ''' layers of IDpar are removed first; the callers remove the older element row). Missing
    ''' tables are created.
    ''' </summary>
    Public Shared Sub SalvaParete(ByVal cnn As SQLiteConnection, ByVal par As ClsParete, ByVal IDpar As Integer)
        CreaTabPareti(cnn)
        Dim cmd As New SQLiteCommand("DELETE FROM paretiMat WHERE IDpar=@IDpar", cnn)
        cmd.Parameters.AddWithValue("@IDpar", IDpar)
        cmd.ExecuteNonQuery()
        cmd.CommandText = "INSERT INTO pareti (IDpar,cat,descr,descrDett,file,azienda,spess,massaSup,areaTot,orient,Rw,Lnw,datoAdd,tipoDeltaR,tipoDeltaL) " &
            "VALUES (@IDpar,@cat,@descr,@descrDett,@file,@azienda,@spess,@massaSup,@areaTot,@orient,@Rw,@Lnw,@datoAdd,@tipoDeltaR,@tipoDeltaL)"
        With par
            cmd.Parameters.AddWithValue("@cat", .cat)
            cmd.Parameters.AddWithValue("@descr", .descr)
            cmd.Parameters.AddWithValue("@descrDett", .descrDett)
            cmd.Parameters.AddWithValue("@file", .file)
            cmd.Parameters.AddWithValue("@azienda", .azienda)
            cmd.Parameters.AddWithValue("@spess", .Spess)
            cmd.Parameters.AddWithValue("@massaSup", .MassaSup)
            cmd.Parameters.AddWithValue("@areaTot", .Area(0))
            cmd.Parameters.AddWithValue("@orient", .Orient)
            If .cat Like "A*" Then
                cmd.Parameters.AddWithValue("@Rw", .acu.DeltaRw)
                cmd.Parameters.AddWithValue("@Lnw", .acu.DeltaLw)
            Else
                cmd.Parameters.AddWithValue("@Rw", .acu.Rw)
                cmd.Parameters.AddWithValue("@Lnw", .acu.Lnw)
            End If
            ' The same rule as the project files: dynamic stiffness for floating screeds and
            ' linings of type 1 or 11, the cavity thickness otherwise.
            If .cat Like "AM*" Or .acu.TipoDeltaR = 1 Or .acu.TipoDeltaR = 11 Then
                cmd.Parameters.AddWithValue("@datoAdd", .acu.RigDin)
            Else
                cmd.Parameters.AddWithValue("@datoAdd", .acu.SpessD(0))
            End If
            cmd.Parameters.AddWithValue("@tipoDeltaR", .acu.TipoDeltaR)
            cmd.Parameters.AddWithValue("@tipoDeltaL", .acu.TipoDeltaL)
        End With
        cmd.ExecuteNonQuery()
        cmd.CommandText = "INSERT INTO paretiMat (IDpar,nr,ID,cat,descr,spess,rho,lambda,C,mu,rigDin,vent,epsEst,epsInt,bUte) " &
            "VALUES (@IDpar,@nr,@ID,@cat,@descr,@spess,@rho,@lambda,@C,@mu,@rigDin,@vent,@epsEst,@epsInt,@bUte)"
        For i As Integer = 0 To par.materiali.Count - 1
            Dim mat As ClsMateriale = par.materiali(i)
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("@IDpar", IDpar)
            cmd.Parameters.AddWithValue("@nr", i + 1)
            cmd.Parameters.AddWithValue("@ID", mat.ID)
            cmd.Parameters.AddWithValue("@cat", mat.cat)
            cmd.Parameters.AddWithValue("@descr", mat.descr)
            cmd.Parameters.AddWithValue("@spess", mat.Spess)
            cmd.Parameters.AddWithValue("@rho", mat.Rho)
            cmd.Parameters.AddWithValue("@lambda", mat.Lambda)
            cmd.Parameters.AddWithValue("@C", mat.C / ZenvozoUtil.CalToJ)
            cmd.Parameters.AddWithValue("@mu", mat.Mu)
            cmd.Parameters.AddWithValue("@rigDin", mat.RigDin)
            cmd.Parameters.AddWithValue("@vent", mat.Vent)
            cmd.Parameters.AddWithValue("@epsEst", mat.EpsEst)
            cmd.Parameters.AddWithValue("@epsInt", mat.EpsInt)
            cmd.Parameters.AddWithValue("@bUte", mat.bUte)
            cmd.ExecuteNonQuery()
        Next
    End Sub

    ''' <summary>
    ''' Creates (if missing) the element archive: pareti, one row per element, and paretiMat, its
    ''' layers numbered nr from 1, with the columns modEcho.CaricaElementi and the archive forms read.
    ''' </summary>
    Public Shared Sub CreaTabPareti(ByVal cnn As SQLiteConnection)
        Dim cmd As New SQLiteCommand("CREATE TABLE IF NOT EXISTS pareti (IDpar INT DEFAULT 0, cat VARCHAR(10), descr TEXT, descrDett TEXT, " &
            "file VARCHAR(255), azienda VARCHAR(255), spess DOUBLE DEFAULT 0, massaSup DOUBLE DEFAULT 0, areaTot DOUBLE DEFAULT 0, " &
            "orient INT DEFAULT 0, Rw DOUBLE DEFAULT 0, Lnw DOUBLE DEFAULT 0, " &
            "datoAdd DOUBLE DEFAULT 0, tipoDeltaR TINYINT DEFAULT 0, tipoDeltaL TINYINT DEFAULT 0)", cnn)
        cmd.ExecuteNonQuery()
        cmd.CommandText = "CREATE TABLE IF NOT EXISTS paretiMat (IDpar INT DEFAULT 0, nr INT DEFAULT 0, ID INT DEFAULT 0, cat VARCHAR(5), " &
            "descr TEXT, spess DOUBLE DEFAULT 0, rho DOUBLE DEFAULT 0, lambda DOUBLE DEFAULT 0, C DOUBLE DEFAULT 0, mu DOUBLE DEFAULT 0, " &
            "rigDin DOUBLE DEFAULT 0, vent TINYINT DEFAULT 0, epsEst DOUBLE DEFAULT 0.9, epsInt DOUBLE DEFAULT 0.9, bUte TINYINT DEFAULT 0)"
        cmd.ExecuteNonQuery()
    End Sub

    ''' <summary>Creates the anagr table (the client data of a project file) if missing.</summary>
    Public Shared Sub CreaTabAnagr(ByVal cnn As SQLiteConnection)
        Dim cmd As New SQLiteCommand("CREATE TABLE IF NOT EXISTS anagr (committente TEXT, indirizzo TEXT, telefono TEXT, email TEXT, esecutore TEXT, commento TEXT)", cnn)
        cmd.ExecuteNonQuery()
    End Sub
#End Region

#Region "Archivio condiviso"
    ''' <summary>
    ''' Moves the user database telsatixU.db into the folder of sFile (the file chosen in the dialog),
    ''' records that folder in percorsoDb.txt and reopens connUte there. A telsatixU.db already in
    ''' that folder is kept and opened instead.
    ''' </summary>
    Public Shared Sub SpostaDb(ByVal sFile As String)
        Dim sCartella As String = IO.Path.GetDirectoryName(sFile)
        ChiudiConnServer()
        If connUte.State = ConnectionState.Open Then connUte.Close()
        Try
            If Not My.Computer.FileSystem.FileExists(sCartella & "\telsatixU.db") Then My.Computer.FileSystem.MoveFile(percorsoDb & "\telsatixU.db", sCartella & "\telsatixU.db")
            percorsoDb = sCartella
            Dim sw As IO.StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(percorsoUte & "\percorsoDb.txt", False)
            sw.WriteLine(percorsoDb)
            sw.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        connUte.ConnectionString = "Data Source=" & percorsoDb & "\telsatixU.db;Version=3;"
        Try
            connUte.Open()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Gives back a shared user database that ApriConnTelsatixUte took over into the Temp folder:
    ''' the copy goes back to percorsoDb and the .temp marker is removed.
    ''' </summary>
    Public Shared Sub ChiudiConnServer()
        If Not bDatiServer Then Return
        If connUte.State = ConnectionState.Open Then connUte.Close()
        ' The takeover may have stopped before the move (bDatiServer is set first); the marker goes all the same.
        If My.Computer.FileSystem.FileExists(My.Computer.FileSystem.SpecialDirectories.Temp & "\telsatixU.db") Then My.Computer.FileSystem.MoveFile(My.Computer.FileSystem.SpecialDirectories.Temp & "\telsatixU.db", percorsoDb & "\telsatixU.db", True)
        If My.Computer.FileSystem.FileExists(percorsoDb & "\telsatixU.temp") Then My.Computer.FileSystem.DeleteFile(percorsoDb & "\telsatixU.temp")
        bDatiServer = False
    End Sub
#End Region

End Class
