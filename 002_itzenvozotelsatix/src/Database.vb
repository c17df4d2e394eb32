' Sets up the program's database connections at startup and reads material and glass data.
' ImpostaTelsatixDB fills the shared path fields of ZenvozoIO. It then opens the
' password-protected SQLite file and the Jet .mdb under the application's DATI folder, makes sure
' the user folder and its percorsoDb.txt exist, reads the data folder from that file and finally
' calls ApriConnTelsatixUte. ApriConnTelsatixUte therefore relies on percorsoAppl and percorsoDb
' being set first. ApriMatTelsatix loads one material row through an open OleDb connection, and
' CreaTabVetriDe builds a glass table on a caller's SQLite connection. Most errors are shown in a
' message box and execution carries on.
Imports System.IO
Imports it.zenvozo.base
Imports System.Data.OleDb
Imports System.Data.SQLite

Public NotInheritable Class Database

#Region "Classi statiche"
    ''' <summary>
    ''' Jet connection to telsatix.mdb, opened by ImpostaTelsatixDB and not closed in this class.
    ''' </summary>
    Public Shared connTelsatix As OleDbConnection
    ''' <summary>
    ''' Jet database password placed in the connection string of connTelsatix.
    ''' </summary>
    Public Shared psswd As String = "DB_PASSWORD_PLACEHOLDER"
    ''' <summary>
    ''' Password placed in the connection string of ZenvozoIO.conn for telsatix.db.
    ''' </summary>
    Public Shared psswdZenvozo As String = "DB_PASSWORD_PLACEHOLDER_2"
#End Region
#Region "Sub di classe"
    ''' <summary>
    ''' The caller must have opened cnn. An error while creating the table is ignored, so the
    ''' inserts run even if vetri already exists, and each call appends four more rows because the
    ''' table declares no unique key.
    ''' </summary>
    Public Shared Sub CreaTabVetriDe(ByRef cnn As SQLiteConnection)
        Dim sCom As String = "CREATE TABLE vetri ("
        sCom += "ID INT DEFAULT 0,"
        sCom += "descr VARCHAR(255),"
        sCom += "spess DOUBLE DEFAULT 0,"
        sCom += "lambda DOUBLE DEFAULT 0,"
        sCom += "eps DOUBLE DEFAULT 0,"
        sCom += "tau DOUBLE DEFAULT 0,"
        sCom += "rho DOUBLE DEFAULT 0)"
        Dim comV As New SQLiteCommand(sCom, cnn)
        Try
            comV.ExecuteNonQuery()
        Catch ex As Exception
        End Try

        comV.CommandText = "INSERT INTO vetri (ID,descr,spess,lambda,eps,tau,rho) VALUES (1,'Natronkalkglas',0.003,1,0.837,0.88,0.07)"
        ' Insert errors are not caught and reach the caller.
        comV.ExecuteNonQuery()
        comV.CommandText = "INSERT INTO vetri (ID,descr,spess,lambda,eps,tau,rho) VALUES (2,'Natronkalkglas',0.006,1,0.837,0.79,0.06)"
        comV.ExecuteNonQuery()
        comV.CommandText = "INSERT INTO vetri (ID,descr,spess,lambda,eps,tau,rho) VALUES (3,'Schutzglas',0.006,1,0.837,0.47,0.04)"
        comV.ExecuteNonQuery()
        ' Row 4 omits spess, so it takes the column's DEFAULT 0.
        comV.CommandText = "INSERT INTO vetri (ID,descr,lambda,eps,tau,rho) VALUES (4,'Natronkalkglas',1,0.837,0.28,0.19)"
        comV.ExecuteNonQuery()

    End Sub
    Public Shared Sub ImpostaTelsatixDB()

        Dim sr As StreamReader
        Try
            ' percorsoAppl is the base of both DATI database paths built below.
            ZenvozoIO.percorsoAppl = My.Application.Info.DirectoryPath
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Try
            ZenvozoIO.percorsoUte = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\TelsatixGroup"
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ' Default value only; it is replaced by the folder read from percorsoDb.txt further down.
        ZenvozoIO.percorsoDb = ZenvozoIO.percorsoUte
        ZenvozoIO.conn = New SQLite.SQLiteConnection
        ZenvozoIO.conn.ConnectionString = "Data Source=" & ZenvozoIO.percorsoAppl & "\DATI\telsatix.db;Version=3;Password=" & psswdZenvozo & ";"
        Try
            ZenvozoIO.conn.Open()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        'Database telsatix condiviso - apro
        connTelsatix = New OleDbConnection
        connTelsatix.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;" & _
        "Data Source=" & ZenvozoIO.percorsoAppl & "\DATI\telsatix.mdb;Jet OLEDB:Database Password=" & psswd & ";"

        Try
            connTelsatix.Open()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        ' The folder must exist before percorsoDb.txt can be written into it.
        If Not My.Computer.FileSystem.DirectoryExists(ZenvozoIO.percorsoUte) Then
            Try
                My.Computer.FileSystem.CreateDirectory(ZenvozoIO.percorsoUte)
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
        ' The file is written only when absent, so a folder already stored in it is kept on later
        ' runs.
        If Not My.Computer.FileSystem.FileExists(ZenvozoIO.percorsoUte & "\percorsoDb.txt") Then
            Try
                Dim sw As StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(ZenvozoIO.percorsoUte & "\percorsoDb.txt", False)
                sw.WriteLine(ZenvozoIO.percorsoUte)
                sw.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If

        ' The first line names the folder of telsatixU.db. On first run it holds percorsoUte
        ' itself.
        sr = My.Computer.FileSystem.OpenTextFileReader(ZenvozoIO.percorsoUte & "\percorsoDb.txt")
        Try
            ZenvozoIO.percorsoDb = sr.ReadLine
            sr.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        ' Runs last because it needs percorsoDb as just read.
        ApriConnTelsatixUte()
    End Sub
    Public Shared Sub ApriConnTelsatixUte()
        ' On first use of a folder, the template telsatixU.db from the application's DATI folder
        ' is copied there.
        If Not My.Computer.FileSystem.FileExists(ZenvozoIO.percorsoDb & "\telsatixU.db") Then
            ' A missing telsatixU.db next to a .temp file means another user has moved it away, so
            ' no fresh copy is made and no new connection is opened.
            If My.Computer.FileSystem.FileExists(ZenvozoIO.percorsoDb & "\telsatixU.temp") Then
                MessageBox.Show("Il database è in uso da altro utente. Impossibile proseguire.", "Database condiviso", MessageBoxButtons.OK, MessageBoxIcon.Warning)

                If ZenvozoIO.connUte.State = ConnectionState.Open Then ZenvozoIO.connUte.Close()
                Return
            Else
                Try
                    My.Computer.FileSystem.CopyFile(ZenvozoIO.percorsoAppl & "\DATI\telsatixU.db", ZenvozoIO.percorsoDb & "\telsatixU.db")
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End If
        End If

        ' A new connection replaces any earlier connUte on every call.
        ZenvozoIO.connUte = New SQLiteConnection
        ZenvozoIO.connUte.ConnectionString = "Data Source=" & ZenvozoIO.percorsoDb & "\telsatixU.db;Version=3;"
        ' False means the database was opened in place, and True means the Temp takeover path
        ' below was used.
        ZenvozoIO.bDatiServer = False
        Try
            ZenvozoIO.connUte.Open()
        Catch ex As Exception
            Try
                ZenvozoIO.bDatiServer = True
                ' Removes any earlier copy in Temp so that the move below does not collide with
                ' it.
                If My.Computer.FileSystem.FileExists(My.Computer.FileSystem.SpecialDirectories.Temp & "\telsatixU.db") Then My.Computer.FileSystem.DeleteFile(My.Computer.FileSystem.SpecialDirectories.Temp & "\telsatixU.db")
                Try
                    ' The .temp copy stays in the shared folder, and its presence is what the
                    ' check above detects.
                    My.Computer.FileSystem.CopyFile(ZenvozoIO.percorsoDb & "\telsatixU.db", ZenvozoIO.percorsoDb & "\telsatixU.temp")
                Catch exc As Exception
                    MessageBox.Show(exc.Message)
                End Try
                ' Moving the file out takes the database over: while it sits in the user's Temp
                ' folder, telsatixU.db is missing from the shared folder.
                My.Computer.FileSystem.MoveFile(ZenvozoIO.percorsoDb & "\telsatixU.db", My.Computer.FileSystem.SpecialDirectories.Temp & "\telsatixU.db")
                ' connUte is reopened on the moved file in Temp.
                ZenvozoIO.connUte.ConnectionString = "Data Source=" & My.Computer.FileSystem.SpecialDirectories.Temp & "\telsatixU.db;Version=3;"
                ZenvozoIO.connUte.Open()
            Catch exc As Exception
                MessageBox.Show(exc.Message)
            End Try
        End Try
    End Sub
    Public Shared Sub ApriMatTelsatix(ByRef mat As ClsMateriale, ID As Integer, ByRef cnn As OleDbConnection, spess As Double)
        Dim sCommand As String
        Dim sCat As String

        ' Example: cat "IMP" with ID 20 and spess 0.05 reads matTelsatixSpess by ind and spess.
        ' With spess -1 it reads matTelsatix with cat "ISO" instead of mat.cat. An "IMP" ID from
        ' 16 to 35, other than 20, reads matTelsatix by ID and ignores spess.
        If mat.cat = "ISO" Or (mat.cat = "IMP" And (ID < 16 Or ID = 20 Or ID > 35)) Then
            If spess = -1 Then
                sCat = "ISO"
                sCommand = "SELECT * FROM matTelsatix WHERE cat = ? AND ID = " & ID
            Else
                sCat = mat.cat
                ' spess is converted with ZenvozoUtil.VirgPunto before being concatenated into the
                ' SQL text.
                sCommand = "SELECT * FROM matTelsatixSpess WHERE cat = ? AND ind = " & ID & " AND spess=" & ZenvozoUtil.VirgPunto(spess.ToString)
            End If
        Else
            sCat = mat.cat
            sCommand = "SELECT * FROM matTelsatix WHERE cat = ? AND ID = " & ID
        End If

        Dim ris As OleDbDataReader
        Dim myAcCommand As New OleDbCommand(sCommand, cnn)
        ' OleDb binds "?" markers by position, so the name "@cat" has no effect, and If turns a
        ' Nothing category into an empty string.
        myAcCommand.Parameters.AddWithValue("@cat", If(sCat, String.Empty))

        ris = myAcCommand.ExecuteReader()
        Try
            ' When no row matches, mat is left unchanged.
            If ris.HasRows Then
                ris.Read()
                mat.descr = ris("descr").ToString
                Try
                    ' Spess becomes 0 when the value is null or cannot be converted.
                    mat.Spess = CDbl(ris("spess"))
                Catch ex As Exception
                    mat.Spess = 0
                End Try
                mat.Rho = CDbl(ris("rho"))
                ' The stored C value is multiplied by ZenvozoUtil.CalToJ.
                mat.C = CDbl(ris("C")) * ZenvozoUtil.CalToJ
                mat.Mu = CDbl(ris("mu"))
                mat.Lambda = CDbl(ris("lambda"))
            End If
        Finally
            ' The reader is closed even when a conversion throws, and the exception still reaches
            ' the caller.
            ris.Close()
        End Try
    End Sub

#End Region

End Class
