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
    ''' <summary>The user database (telsatixU.db).</summary>
    Public Shared connUte As SQLiteConnection
    ''' <summary>True once the shared user database has been taken over into the Temp folder.</summary>
    Public Shared bDatiServer As Boolean
#End Region

#Region "Materiali"
    Public Shared Function ApriMateriale(ByVal cat As String, ByVal ID As Integer, ByVal cnn As SQLiteConnection, ByVal norma As String, ByVal filtro As String) As List(Of ClsMateriale)
        Throw New NotImplementedException("Walls, materials and the archives: ClsMateriale, ClsParete, ZenvozoIO, ZenvozoUtil, ZenvozoForm.ValCella")
    End Function

    Public Shared Sub ApriMaterialeMdb(ByVal mat As ClsMateriale, ByVal ID As Integer, ByVal cnn As DbConnection)
        Throw New NotImplementedException("Access (.mdb) databases: the Jet stand-in, the Telsatix catalogue and the import")
    End Sub

    Public Shared Sub SalvaMateriale(ByVal cnn As SQLiteConnection, ByVal mat As ClsMateriale, ByVal ID As Integer, ByVal bUte As Integer)
        Throw New NotImplementedException("Walls, materials and the archives: ClsMateriale, ClsParete, ZenvozoIO, ZenvozoUtil, ZenvozoForm.ValCella")
    End Sub

    Public Shared Sub CreaTabMateriali(ByVal cnn As SQLiteConnection)
        Throw New NotImplementedException("Walls, materials and the archives: ClsMateriale, ClsParete, ZenvozoIO, ZenvozoUtil, ZenvozoForm.ValCella")
    End Sub
#End Region

#Region "Pareti"
    Public Shared Sub ApriParete(ByVal par As ClsParete, ByVal ID As Integer, ByVal cnn As SQLiteConnection, ByVal cat As String, ByVal tabella As String, ByVal azienda As String)
        Throw New NotImplementedException("Walls, materials and the archives: ClsMateriale, ClsParete, ZenvozoIO, ZenvozoUtil, ZenvozoForm.ValCella")
    End Sub

    Public Shared Sub ApriPareteMdb(ByVal par As ClsParete, ByVal ID As Integer, ByVal cnn As DbConnection, ByVal cat As String, ByVal azienda As String)
        Throw New NotImplementedException("Access (.mdb) databases: the Jet stand-in, the Telsatix catalogue and the import")
    End Sub

    Public Shared Sub SalvaParete(ByVal cnn As SQLiteConnection, ByVal par As ClsParete, ByVal IDpar As Integer)
        Throw New NotImplementedException("Walls, materials and the archives: ClsMateriale, ClsParete, ZenvozoIO, ZenvozoUtil, ZenvozoForm.ValCella")
    End Sub

    Public Shared Sub CreaTabPareti(ByVal cnn As SQLiteConnection)
        Throw New NotImplementedException("Walls, materials and the archives: ClsMateriale, ClsParete, ZenvozoIO, ZenvozoUtil, ZenvozoForm.ValCella")
    End Sub

    Public Shared Sub CreaTabAnagr(ByVal cnn As SQLiteConnection)
        Throw New NotImplementedException("Walls, materials and the archives: ClsMateriale, ClsParete, ZenvozoIO, ZenvozoUtil, ZenvozoForm.ValCella")
    End Sub
#End Region

#Region "Archivio condiviso"
    Public Shared Sub SpostaDb(ByVal sFile As String)
        Throw New NotImplementedException("Archive path, closing, help and About")
    End Sub

    ''' <summary>
    ''' Gives back a shared user database that ApriConnTelsatixUte took over into the Temp folder:
    ''' the copy goes back to percorsoDb and the .temp marker is removed.
    ''' </summary>
    Public Shared Sub ChiudiConnServer()
        If Not bDatiServer Then Return
        If connUte IsNot Nothing AndAlso connUte.State = ConnectionState.Open Then connUte.Close()
        My.Computer.FileSystem.MoveFile(My.Computer.FileSystem.SpecialDirectories.Temp & "\telsatixU.db", percorsoDb & "\telsatixU.db", True)
        If My.Computer.FileSystem.FileExists(percorsoDb & "\telsatixU.temp") Then My.Computer.FileSystem.DeleteFile(percorsoDb & "\telsatixU.temp")
        bDatiServer = False
    End Sub
#End Region

End Class
