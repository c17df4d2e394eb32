' Saves the project held in Prog into an SQLite file and rebuilds its objects from SQLite files or
' from OleDb databases. Salva is the save entry point. It copies a template file to a temporary
' file and calls SalvaProg or SalvaMis, depending on Prog.TipoCalc. It then writes the anagr row
' and copies the temporary file over sFile. Each Salva* routine turns one object into a header row
' plus child rows keyed by a 1-based ID, and the matching Apri* routine reads those rows back and
' ends with the object's CalcIndice. Missing tables are created when a "no such table" error is
' caught, and missing columns are added when an UPDATE on them first fails.
Imports it.zenvozo.base

Module modIO
    ''' <summary>
    ''' Writes the project variant of the file (tipoCalc 1). Each group of tables is emptied, or
    ''' created if absent, and then refilled from the Prog.calcoli lists. IDs are renumbered from 1
    ''' on every save, so row IDs never carry over from an earlier save.
    ''' </summary>
    Public Sub SalvaProg(ByRef cnn As SQLite.SQLiteConnection)
        Dim cmd As New SQLite.SQLiteCommand("", cnn)
        ' The UI row holds the project-wide flags. SalvaMis writes the same table with tipoCalc 2
        ' and without bClass.
        cmd.CommandText = "INSERT INTO UI (descr,tipoCalc,destUso,bFiducia,bClass) VALUES ('" + ZenvozoUtil.Apo2(Prog.descr) + "',1," + CStr(Prog.DestUso) + "," + CStr(Prog.Bfiducia) + "," + CStr(Prog.Bclass) + ")"
        cmd.ExecuteNonQuery()
        Dim i As Integer = 0
        'Facciate
        Try
            ' The DELETE doubles as an existence probe. Only an error whose message contains "no
            ' such table" leads to CreaTabFacc; any other error is swallowed and saving goes on.
            cmd.CommandText = "DELETE FROM facciate"
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            If ex.Message Like "*no such table*" Then CreaTabFacc(cnn)
        End Try
        ' Façades come from list 1 and get IDs 1, 2, 3… in list order. ApriFacc relies on the same
        ' ID values when it is called.
        For Each fac As ClsFacciata In Prog.calcoli(1)
            i += 1
            SalvaFacc(i, fac, cnn)
        Next
        'Pareti divisorie
        Try
            cmd.CommandText = "DELETE FROM divisori"
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            If ex.Message Like "*no such table*" Then CreaTabDiv(cnn)
        End Try
        ' The counter is reset once and keeps running across all four lists. For example, two
        ' items in list 0 and one in list 2 get IDs 1, 2 and 3, so IDs in divisori stay unique
        ' while the list index goes into the tipo column.
        i = 0
        ' These list indices are the ones passed to SalvaDiv as tipo and stored in divisori.tipo.
        ' ApriDiv later builds ClsDivisorio from that column.
        Dim tipi() As Integer = {0, 2, 6, 8}
        For Each tipoP As Integer In tipi
            For Each div As ClsDivisorio In Prog.calcoli(tipoP)
                i += 1
                SalvaDiv(div, cnn, i, tipoP)
            Next
        Next
        'Calpestii
        Try
            cmd.CommandText = "DELETE FROM calpestio"
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            If ex.Message Like "*no such table*" Then CreaTabCalp(cnn)
        End Try
        ' Lists 3 and 7 share one running ID, as the partitions do. The list index is passed as
        ' tipoRap and folded into the stored tipo by SalvaCalp.
        Dim tipi1() As Integer = {3, 7}
        i = 0
        For Each tipoI As Integer In tipi1
            For Each calp As ClsCalpestio In Prog.calcoli(tipoI)
                i += 1
                SalvaCalp(i, calp, cnn, tipoI)
            Next
        Next

        'Impianti
        cmd.CommandText = "DELETE FROM impianti"
        ' Unlike the other groups, this DELETE has no Try, so the impianti table must already be
        ' in the file; an error here leaves SalvaProg and Salva.
        cmd.ExecuteNonQuery()
        i = 0
        For tipoI As Integer = 4 To 5
            For Each imp As ClsImpianto In Prog.calcoli(tipoI)
                i += 1
                With imp
                    ' Lists 4 and 5 share one running ID, and the list index is written as tipo.
                    ' Li goes through VirgPunto like every other floating value in this module.
                    cmd.CommandText = "INSERT INTO impianti (ID,tipo,descr,Mui,Li) VALUES (" + CStr(i) + "," + CStr(tipoI) + ",'" + ZenvozoUtil.Apo2(.descr) + "'," + CStr(.Mui) + "," +
                        ZenvozoUtil.VirgPunto(.Li.ToString) + ")"
                    cmd.ExecuteNonQuery()
                End With
            Next
        Next
        'Assorbimenti globali
        Try
            cmd.CommandText = "DELETE FROM assorb"
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            If ex.Message Like "*no such table*" Then CreaTabAssorb(cnn)
        End Try
        ' No Try is needed here once the assorb probe has passed or CreaTabAssorb has run, because
        ' CreaTabAssorb creates assElem together with assorb.
        cmd.CommandText = "DELETE FROM assElem"
        cmd.ExecuteNonQuery()
        i = 0
        For Each assorb As ClsAssorb In Prog.calcoli(9)
            i += 1
            SalvaAssorb(i, assorb, cnn)
        Next
    End Sub
    ''' <summary>
    ''' Writes the measurement variant (tipoCalc 2). It fills only the calc and mis tables, after
    ''' emptying both.
    ''' </summary>
    Public Sub SalvaMis(ByRef cnn As SQLite.SQLiteConnection)
        Dim cmd As New SQLite.SQLiteCommand("", cnn)
        cmd.CommandText = "INSERT INTO UI (descr,tipoCalc,destUso,bFiducia) VALUES ('" + ZenvozoUtil.Apo2(Prog.descr) + "',2," + CStr(Prog.DestUso) + "," + CStr(Prog.Bfiducia) + ")"
        cmd.ExecuteNonQuery()
        cmd.CommandText = "DELETE FROM calc"
        cmd.ExecuteNonQuery()
        cmd.CommandText = "DELETE FROM mis"
        cmd.ExecuteNonQuery()
        ' The counter restarts for each tipo from 0 to 8, so calc and mis rows are identified by
        ' the pair (tipo, ID). ApriCamp queries with both.
        For tipo As Integer = 0 To 8
            Dim i As Integer = 0
            For Each camp As ClsCampione In Prog.calcoli(tipo)
                i += 1
                SalvaCamp(tipo, i, camp, cnn)
            Next
        Next
        cmd.Dispose()
    End Sub

    ''' <summary>
    ''' Writes one calc header row and Ch rows of measured values for a sample.
    ''' </summary>
    Public Sub SalvaCamp(tipo As Integer, IDcamp As Integer, ByRef camp As ClsCampione, ByRef cnn As SQLite.SQLiteConnection)
        Dim cmd As New SQLite.SQLiteCommand("", cnn)
        cmd.CommandText = "INSERT INTO calc (tipo,ID,descr,Mh,Ch,mui) VALUES (" + CStr(tipo) + "," + CStr(IDcamp) + ",'" + ZenvozoUtil.Apo2(camp.descr) + "'," + CStr(camp.Mh) + "," + CStr(camp.Ch) + "," + CStr(camp.Mui) + ")"
        cmd.ExecuteNonQuery()
        ' Xh is set by a separate UPDATE so that files whose calc table lacks Xh can be upgraded.
        ' On failure the column is added, every existing row gets 0, and the UPDATE is repeated
        ' for this sample.
        Try
            cmd.CommandText = "UPDATE calc set Xh=" + ZenvozoUtil.VirgPunto(camp.Xh.ToString) + " WHERE tipo=" + CStr(tipo) + " AND ID=" + CStr(IDcamp)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            cmd.CommandText = "ALTER TABLE calc ADD Xh DOUBLE DEFAULT 0"
            cmd.ExecuteNonQuery()
            cmd.CommandText = "UPDATE calc set Xh=0"
            cmd.ExecuteNonQuery()
            cmd.CommandText = "UPDATE calc set Xh=" + ZenvozoUtil.VirgPunto(camp.Xh.ToString) + " WHERE tipo=" + CStr(tipo) + " AND ID=" + CStr(IDcamp)
            cmd.ExecuteNonQuery()
        End Try
        ' Measurements are 1-based: X(1) to X(Ch) become IDmis 1 to Ch. When Ch is 0, no mis row
        ' is written.
        For i As Integer = 1 To camp.Ch
            cmd.CommandText = "INSERT INTO mis (tipo,ID,IDmis,X) VALUES (" + CStr(tipo) + "," + CStr(IDcamp) + "," + CStr(i) + "," + ZenvozoUtil.VirgPunto(camp.X(i).ToString) + ")"
            cmd.ExecuteNonQuery()
        Next
    End Sub
    ''' <summary>
    ''' Writes one absorption set as an assorb row plus one assElem row per element. Element numbers
    ''' nr start at 1 in list order.
    ''' </summary>
    Public Sub SalvaAssorb(IDass As Integer, ByRef assorb As ClsAssorb, ByRef cnn As SQLite.SQLiteConnection)
        Dim cmd As New SQLite.SQLiteCommand
        cmd.Connection = cnn
        ' Clears this ID's element rows first. A missing table is created through CreaTabAssorb,
        ' which builds both assorb and assElem.
        cmd.CommandText = "DELETE FROM assElem WHERE ID = " + CStr(IDass)
        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            If ex.Message Like "*no such table*" Then
                CreaTabAssorb(cnn)
            End If
        End Try
        With assorb
            ' Vol and Indice go through VirgPunto, while the integer fields are written with CStr.
            cmd.CommandText = "INSERT INTO assorb (ID,descr,tipo,vol,indice,destUso,tipoScuola) VALUES (" + CStr(IDass) + ",'" + ZenvozoUtil.Apo2(.descr) + "'," + CStr(.Tipo) + "," +
                      ZenvozoUtil.VirgPunto(.Vol.ToString) + "," + ZenvozoUtil.VirgPunto(.Indice.ToString) + "," + CStr(.DestUso) + "," + CStr(.TipoScuola) + ")"
        End With
        cmd.ExecuteNonQuery()
        Dim i As Integer = 0
        For Each el As ClsElemAssorb In assorb.elemAss
            i += 1
            With el
                ' Column order matters to ApriAssorb: ID, nr, tipo, descr and area occupy
                ' positions 0 to 4, so alpha(0) to alpha(5) land in positions 5 to 10.
                cmd.CommandText = "INSERT INTO assElem (ID,nr,tipo,descr,area,Hz125,Hz250,Hz500,kHz1,kHz2,kHz4) VALUES (" + CStr(IDass) + "," + CStr(i) + "," + CStr(.Tipo) + ",'" +
                    ZenvozoUtil.Apo2(.descr) + "'," + ZenvozoUtil.VirgPunto(.area.ToString) + "," +
                    ZenvozoUtil.VirgPunto(.alpha(0).ToString) + "," + ZenvozoUtil.VirgPunto(.alpha(1).ToString) + "," + ZenvozoUtil.VirgPunto(.alpha(2).ToString) + "," + ZenvozoUtil.VirgPunto(.alpha(3).ToString) + "," +
                    ZenvozoUtil.VirgPunto(.alpha(4).ToString) + "," + ZenvozoUtil.VirgPunto(.alpha(5).ToString) + ")"
                cmd.ExecuteNonQuery()
                ' For elements of Tipo 1, the area column is overwritten with Nr. ApriAssorb
                ' reverses this by reading area into Nr when Tipo is 1.
                If el.Tipo = 1 Then
                    cmd.CommandText = "UPDATE assElem SET area=" + CStr(.Nr) + " WHERE ID=" + CStr(IDass) + " AND nr=" + CStr(i)
                    cmd.ExecuteNonQuery()
                End If
            End With
        Next
    End Sub

    ''' <summary>
    ''' Stores one absorption material in the alpha table, keyed by nr = IDass, with the six
    ''' coefficients in the Hz125 to kHz4 columns.
    ''' </summary>
    Public Sub SalvaMatAss(ByVal IDass As Integer, ByRef ass As ClsElemAssorb, ByRef cnn As SQLite.SQLiteConnection)
        Dim cmd As New SQLite.SQLiteCommand
        cmd.Connection = cnn
        Try
            cmd.CommandText = "INSERT INTO alpha (nr,tipo,descr,Hz125,Hz250,Hz500,kHz1,kHz2,kHz4) VALUES (" + CStr(IDass) + "," + CStr(ass.Tipo) + ",'" +
                    ZenvozoUtil.Apo2(ass.Descr) + "'," + ZenvozoUtil.VirgPunto(ass.alpha(0).ToString) + "," +
                    ZenvozoUtil.VirgPunto(ass.alpha(1).ToString) + "," + ZenvozoUtil.VirgPunto(ass.alpha(2).ToString) + "," + ZenvozoUtil.VirgPunto(ass.alpha(3).ToString) + "," +
                    ZenvozoUtil.VirgPunto(ass.alpha(4).ToString) + "," + ZenvozoUtil.VirgPunto(ass.alpha(5).ToString) + ")"
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            ' The table is created on ZenvozoIO.connUte, not on cnn. If the second insert also
            ' fails the material is skipped silently and no azienda is written.
            If ex.Message Like "*no such table*" Then CreaTabAlpha(ZenvozoIO.connUte)
            Try
                cmd.CommandText = "INSERT INTO alpha (nr,tipo,descr,Hz125,Hz250,Hz500,kHz1,kHz2,kHz4) VALUES (" + CStr(IDass) + "," + CStr(ass.Tipo) + ",'" +
                    ZenvozoUtil.Apo2(ass.Descr) + "'," + ZenvozoUtil.VirgPunto(ass.alpha(0).ToString) + "," +
 ZenvozoUtil.VirgPunto(ass.alpha(1).ToString) + "," + ZenvozoUtil.VirgPunto(ass.alpha(2).ToString) + "," + ZenvozoUtil.VirgPunto(ass.alpha(3).ToString) + "," +
 ZenvozoUtil.VirgPunto(ass.alpha(4).ToString) + "," + ZenvozoUtil.VirgPunto(ass.alpha(5).ToString) + ")"
                cmd.ExecuteNonQuery()
            Catch
                Exit Sub
            End Try
        End Try
        ' azienda is written by a separate UPDATE so that alpha tables without that column gain
        ' it. Rows that existed before the upgrade get 'UTE', then this row gets ass.azienda.
        Try
            cmd.CommandText = "UPDATE alpha SET azienda='" + ZenvozoUtil.Apo2(ass.azienda) + "' WHERE nr=" + CStr(IDass)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            cmd.CommandText = "ALTER TABLE alpha ADD azienda VARCHAR(255) DEFAULT 'UTE'"
            cmd.ExecuteNonQuery()
            cmd.CommandText = "UPDATE alpha set azienda='UTE'"
            cmd.ExecuteNonQuery()
            cmd.CommandText = "UPDATE alpha set azienda='" + ZenvozoUtil.Apo2(ass.azienda) + "' WHERE nr=" + CStr(IDass)
            cmd.ExecuteNonQuery()
        End Try
    End Sub
    ''' <summary>
    ''' Builds calc and mis in their current layout, Xh included. Each CREATE has its own Try, so a
    ''' table that already exists does not stop the other from being created.
    ''' </summary>
    Public Sub CreaTabCampioni(ByRef cnn As SQLite.SQLiteConnection)
        Dim str As String = "CREATE TABLE calc ("
        str += "tipo	Integer Default 0,"
        str += "ID	INTEGER DEFAULT 0,"
        str += "descr TEXT,"
        str += "Mh Integer Default 0,"
        str += "Ch Integer Default 0,"
        str += "mui Integer Default 0,"
        str += "Xh Double Default 0);"
        Dim cmd As New SQLite.SQLiteCommand(str, cnn)
        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception

        End Try
        str = "CREATE TABLE mis ("
        str += "tipo INTEGER DEFAULT 0,"
        str += "ID Integer Default 0,"
        str += "IDmis INTEGER DEFAULT 0,"
        str += "X Double Default 0);"
        cmd.CommandText = str
        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' This layout already has azienda with default 'UTE', so the ALTER in SalvaMatAss is needed
    ''' only for tables built elsewhere.
    ''' </summary>
    Public Sub CreaTabAlpha(ByRef cnn As SQLite.SQLiteConnection)
        Dim str As String = "CREATE TABLE alpha ("
        str += "nr INT Default (0),"
        str += "tipo TINYINT Default (0),"
        str += "azienda VARCHAR(255) Default 'UTE',"
        str += "descr TEXT,"
        str += "Hz125 DOUBLE DEFAULT (0),"
        str += "Hz250 DOUBLE DEFAULT (0),"
        str += "Hz500 DOUBLE DEFAULT (0),"
        str += "kHz1 DOUBLE DEFAULT (0),"
        str += "kHz2 DOUBLE DEFAULT (0),"
        str += "kHz4 DOUBLE DEFAULT (0))"
        Dim cmd As New SQLite.SQLiteCommand(str, cnn)
        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Creates assorb and assElem. Each CREATE error is swallowed separately, so calling this when
    ''' one table already exists still creates the other.
    ''' </summary>
    Public Sub CreaTabAssorb(ByRef cnn As SQLite.SQLiteConnection)
        Dim str As String = "CREATE TABLE assorb ("
        str += "ID INT DEFAULT 0,"
        str += "descr TEXT,"
        str += "tipo TINYINT DEFAULT 0,"
        str += "vol DOUBLE DEFAULT 0,"
        str += "indice DOUBLE DEFAULT 0,"
        str += "destUso INT DEFAULT 0,"
        str += "tipoScuola TINYINT DEFAULT 0)"
        Dim cmd As New SQLite.SQLiteCommand(str, cnn)
        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception

        End Try
        str = "CREATE TABLE assElem ("
        str += "ID INT DEFAULT 0,"
        str += "nr INT DEFAULT 0,"
        str += "tipo TINYINT DEFAULT 0,"
        str += "descr TEXT,"
        str += "area DOUBLE DEFAULT 0,"
        str += "Hz125 DOUBLE DEFAULT 0,"
        str += "Hz250 DOUBLE DEFAULT 0,"
        str += "Hz500 DOUBLE DEFAULT 0,"
        str += "kHz1 DOUBLE DEFAULT 0,"
        str += "kHz2 DOUBLE DEFAULT 0,"
        str += "kHz4 DOUBLE DEFAULT 0)"
        cmd.CommandText = str
        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Writes one ClsCalpestio as a calpestio row plus calpElem, calpAdd and calpGiunti rows, its
    ''' materials through SalvaElemMat, and optional calpGiuntiLab rows.
    ''' </summary>
    Public Sub SalvaCalp(ByVal IDcalp As Integer, ByRef calp As ClsCalpestio, ByRef cnn As SQLite.SQLiteConnection, tipoRap As Integer)
        Dim cmd As New SQLite.SQLiteCommand
        cmd.Connection = cnn
        ' Child rows of this ID are removed before being rewritten. A missing calpElem table
        ' triggers CreaTabCalp, which also creates calpAdd, calpGiunti and calpGiuntiLab, so the
        ' next two DELETEs can run unguarded.
        cmd.CommandText = "DELETE FROM calpElem WHERE ID=" + CStr(IDcalp)
        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            If ex.Message Like "*no such table*" Then
                CreaTabCalp(cnn)
            End If
        End Try
        cmd.CommandText = "DELETE FROM calpAdd WHERE ID=" + CStr(IDcalp)
        cmd.ExecuteNonQuery()
        cmd.CommandText = "DELETE FROM calpGiunti WHERE ID=" + CStr(IDcalp)
        cmd.ExecuteNonQuery()
        ' Two values share one column: for example, Tipo 1 saved from list 7 gives 17, and Tipo 0
        ' from list 3 gives 3. ApriCalp recovers Tipo by testing whether the stored value exceeds
        ' 10.
        Dim tipo As Integer = calp.Tipo * 10 + tipoRap
        With calp
            cmd.CommandText = "INSERT INTO calpestio (ID,tipo,descr,indice,destUso,Mui,bLijLab) VALUES (" + CStr(IDcalp) + "," + CStr(tipo) + ",'" + ZenvozoUtil.Apo2(.descr) + "'," +
                 ZenvozoUtil.VirgPunto(.Indice.ToString) + "," + CStr(.DestUso) + "," + CStr(.Mui) + "," + CStr(.BKijLab) + ")"
        End With
        cmd.ExecuteNonQuery()
        ' Only par slots 0, 2, 5, 6, 7 and 8 are saved. ApriCalp fills slots by the stored nr, so
        ' the skipped slots keep whatever ClsCalpestio's constructor gives them.
        For i As Integer = 0 To 8
            If i = 0 Or i = 2 Or i > 4 Then
                With calp
                    cmd.CommandText = "INSERT INTO calpElem (ID,nr,cat,descr,descrDett,massaSup,area,Rw,Lnw,orient) VALUES (" + CStr(IDcalp) + "," + CStr(i) + ",'" +
                    ZenvozoUtil.Apo2(.par(i).cat) + "','" + ZenvozoUtil.Apo2(.par(i).descr) + "','" + ZenvozoUtil.Apo2(.par(i).descrDett) + "'," +
                        ZenvozoUtil.VirgPunto(.par(i).MassaSup.ToString) + "," + ZenvozoUtil.VirgPunto(.par(i).area.ToString) + "," + ZenvozoUtil.VirgPunto(.par(i).acu.Rw.ToString) + "," +
                        ZenvozoUtil.VirgPunto(.par(i).acu.Lnw.ToString) + "," + CStr(.par(i).Orient) + ")"
                    cmd.ExecuteNonQuery()
                    SalvaElemMat(.par(i), cnn, IDcalp, .Tipo + 20, i)
                End With
            End If

        Next
        ' Added layers use the same filter over 0 to 9, so slots 0, 2 and 5 to 9 are written.
        For i As Integer = 0 To 9
            If i = 0 Or i = 2 Or i > 4 Then
                With calp
                    cmd.CommandText = "INSERT INTO calpAdd (ID,nr,cat,descr,descrDett,massaSup,DRw,DLw,orient) VALUES (" + CStr(IDcalp) + "," + CStr(i) + ",'" +
           ZenvozoUtil.Apo2(.strAdd(i).cat) + "','" + ZenvozoUtil.Apo2(.strAdd(i).descr) + "','" + ZenvozoUtil.Apo2(.strAdd(i).descrDett) + "'," +
            ZenvozoUtil.VirgPunto(.strAdd(i).MassaSup.ToString) + "," + ZenvozoUtil.VirgPunto(.strAdd(i).acu.DeltaRw.ToString) + "," +
            ZenvozoUtil.VirgPunto(.strAdd(i).acu.DeltaLw.ToString) + "," + CStr(.strAdd(i).Orient) + ")"
                    cmd.ExecuteNonQuery()
                    ' datoAdd holds one of two values. For categories starting with "AM", or
                    ' TipoDeltaR 1 or 11, it holds RigDin; otherwise it holds SpessD(0). ApriCalp
                    ' loads datoAdd into both fields, so only the one chosen here is meaningful.
                    If .strAdd(i).cat Like "AM*" Then
                        cmd.CommandText = "UPDATE calpAdd SET datoAdd=" + ZenvozoUtil.VirgPunto(.strAdd(i).acu.RigDin.ToString) + " WHERE ID=" + CStr(IDcalp) +
                                    " AND nr=" + CStr(i)
                    ElseIf .strAdd(i).acu.TipoDeltaR = 1 Or .strAdd(i).acu.TipoDeltaR = 11 Then
                        cmd.CommandText = "UPDATE calpAdd SET datoAdd=" + ZenvozoUtil.VirgPunto(.strAdd(i).acu.RigDin.ToString) + " WHERE ID=" + CStr(IDcalp) +
                            " AND nr=" + CStr(i)
                    Else
                        cmd.CommandText = "UPDATE calpAdd SET datoAdd=" + ZenvozoUtil.VirgPunto(.strAdd(i).acu.SpessD(0).ToString) + " WHERE ID=" + CStr(IDcalp) +
                          " AND nr=" + CStr(i)
                    End If
                    cmd.ExecuteNonQuery()
                    ' Material rows use Tipo + 20 for the elements and Tipo + 30 for the added
                    ' layers, so in elemMat they stay apart from each other and from the partitions
                    ' (tipo 0-18) and façades (tipo 1) numbered from the same ID.
                    SalvaElemMat(.strAdd(i), cnn, IDcalp, .Tipo + 30, i)
                End With
            End If
        Next
        ' All four joints, slots 1 to 4, are written whether set or not, with nr equal to the
        ' slot.
        For i As Integer = 1 To 4
            With calp
                cmd.CommandText = "INSERT INTO calpGiunti (ID,nr,tipo,lungh) VALUES (" + CStr(IDcalp) + "," + CStr(i) + "," + CStr(.giunto(i).Tipo) + "," +
                    ZenvozoUtil.VirgPunto(.giunto(i).Lungh.ToString) + ")"
                cmd.ExecuteNonQuery()
            End With
        Next
        'Salvataggio facoltativo con LIJLab
        If calp.BKijLab > 0 Then SalvaLnfw(IDcalp, calp, cnn)
    End Sub
    ''' <summary>
    ''' Creates the five tables for ClsCalpestio. Each CREATE error is swallowed on its own, so
    ''' tables that already exist are left as they are and missing ones are added.
    ''' </summary>
    Public Sub CreaTabCalp(ByRef cnn As SQLite.SQLiteConnection)
        Dim str As String = "CREATE TABLE calpestio ("
        str += "ID INT Default 0,"
        str += "tipo TINYINT Default 0,"
        str += "descr TEXT, `indice` DOUBLE DEFAULT 0,"
        str += "destUso TINYINT Default 0,"
        str += "Mui INT DEFAULT 0,"
        str += "BLijLab TINYINT Default 0)"
        Dim cmd As New SQLite.SQLiteCommand(str, cnn)
        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception

        End Try
        str = "CREATE TABLE calpElem ("
        str += "ID INT DEFAULT 0,"
        str += "nr TINYINT Default 0,"
        str += "cat VARCHAR ( 5 ),"
        str += "descr VARCHAR ( 255 ),"
        str += "descrDett TEXT,"
        str += "massaSup Double Default 0,"
        str += "area DOUBLE DEFAULT 0,"
        str += "Rw Double Default 0,"
        str += "Lnw REAL DEFAULT 0,"
        str += "orient INT Default 0)"
        cmd.CommandText = str
        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception

        End Try

        str = "CREATE TABLE calpAdd ("
        str += "`ID` INT Default 0,"
        str += "`nr` TINYINT DEFAULT 0,"
        str += "`cat` VARCHAR ( 5 ),"
        str += "`descr` VARCHAR ( 255 ),"
        str += "`descrDett` TEXT,"
        str += "`massaSup` DOUBLE DEFAULT 0,"
        str += "`DRw` Double Default 0,"
        str += "`DLw` DOUBLE DEFAULT 0,"
        str += "`datoAdd` Double Default 0,"
        str += "`orient` Int DEFAULT 0 )"
        cmd.CommandText = str
        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception

        End Try

        str = "CREATE TABLE calpGiunti ("
        str += "ID INT DEFAULT 0,"
        str += "nr TINYINT Default 0,"
        str += "tipo TINYINT DEFAULT 0,"
        str += "lungh Double Default 0)"
        cmd.CommandText = str
        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception

        End Try
        'Tabella unica Lnfw
        str = "CREATE TABLE calpGiuntiLab ("
        str += "`ID` Integer Default 0,"
        str += "`nrI` INTEGER DEFAULT 0,"
        str += "`nrJ` Integer Default 0,"
        str += "`Lnfw` DOUBLE DEFAULT 0 )"
        cmd.CommandText = str
        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Unlike the other creators, a failed CREATE here shows the error message to the user. Calling
    ''' it while either table exists therefore produces a message box.
    ''' </summary>
    Public Sub CreaTabFacc(ByRef cnn As SQLite.SQLiteConnection)
        Dim st As String = "CREATE TABLE facciate ("
        st += "ID INT Default 0,"
        st += "descr TEXT,"
        st += "vol Double Default 0,"
        st += "corrK TINYINT Default 0,"
        st += "indForma INT Default 0,"
        st += "indH TINYINT Default 0,"
        st += "indAlpha INT Default 0,"
        st += "indice Double Default 0,"
        st += "destUso TINYINT Default 0,"
        st += "Mui INT Default 1)"
        Dim cmd As New SQLite.SQLiteCommand(st, cnn)
        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception

            MessageBox.Show(ex.Message)
        End Try
        st = "CREATE TABLE faccElem ("
        st += "ID INT Default 0,"
        st += "nr INT Default 0,"
        st += "cat VARCHAR(5),"
        st += "descr VARCHAR(255),"
        st += "descrDett TEXT,"
        st += "area Double Default 0,"
        st += "Rw Double Default 0,"
        st += "Dnew Double Default 0,"
        st += "cod VARCHAR(255))"
        cmd.CommandText = st
        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Writes one façade row and its faccElem rows. Element numbers run from 1 in elementi order,
    ''' and each element's materials go to elemMat with tipo 1.
    ''' </summary>
    Public Sub SalvaFacc(ByVal IDfacc As Integer, ByRef facc As ClsFacciata, ByRef cnn As SQLite.SQLiteConnection)
        Dim cmd As New SQLite.SQLiteCommand
        cmd.Connection = cnn
        cmd.CommandText = "INSERT INTO facciate (ID, descr, vol, corrK, indForma, indH, indAlpha, indice, destUso) VALUES (" +
             CStr(IDfacc) + ",'" + ZenvozoUtil.Apo2(facc.descr) + "'," + ZenvozoUtil.VirgPunto(facc.Vol.ToString) + "," + CStr(facc.CorrK) + "," + CStr(facc.IndForma) + "," + CStr(facc.IndH) + "," +
             CStr(facc.IndAlpha) + "," + ZenvozoUtil.VirgPunto(facc.Indice.ToString) + "," + CStr(facc.DestUso) + ")"
        ' If the first INSERT fails, the table is created when the error says "no such table", and
        ' the same INSERT is tried once more. If that fails too, the façade's Mui, elements and
        ' materials are not written.
        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            If ex.Message Like "*no such table*" Then
                CreaTabFacc(cnn)
            End If
            Try
                cmd.ExecuteNonQuery()
            Catch
                Exit Sub
            End Try
        End Try
        ' Mui is set separately so that facciate tables without it gain the column. Rows that
        ' existed before get 1, then this row gets facc.Mui.
        Try
            cmd.CommandText = "UPDATE facciate SET Mui=" + CStr(facc.Mui) + " WHERE ID = " + CStr(IDfacc)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            cmd.CommandText = "ALTER TABLE facciate ADD Mui INT DEFAULT 1"
            cmd.ExecuteNonQuery()
            cmd.CommandText = "UPDATE facciate SET Mui=1"
            cmd.ExecuteNonQuery()
            cmd.CommandText = "UPDATE facciate SET Mui=" + CStr(facc.Mui) + " WHERE ID = " + CStr(IDfacc)
            cmd.ExecuteNonQuery()
        End Try

        ' Every row of this façade's elements is removed before the elements are rewritten, so a
        ' façade that lost elements does not keep old rows.
        cmd.CommandText = "DELETE FROM faccElem WHERE ID = " + CStr(IDfacc)
        cmd.ExecuteNonQuery()
        Dim i As Integer = 0
        For Each par As ClsParete In facc.elementi
            i += 1
            ' The Dnew column carries acu.Lnw. ApriFacc reads Dnew back into acu.Lnw.
            cmd.CommandText = "INSERT INTO faccElem (ID,nr,cat,descr,descrDett,area,Rw,Dnew) VALUES (" +
                CStr(IDfacc) + "," + CStr(i) + ",'" + ZenvozoUtil.Apo2(par.cat) + "','" + ZenvozoUtil.Apo2(par.descr) + "','" + ZenvozoUtil.Apo2(par.descrDett) + "'," +
                ZenvozoUtil.VirgPunto(par.area.ToString) + "," + ZenvozoUtil.VirgPunto(par.acu.Rw.ToString) + "," + ZenvozoUtil.VirgPunto(par.acu.Lnw.ToString) + ")"
            cmd.ExecuteNonQuery()
            ' par.file is stored in cod through a separate UPDATE. The column is added on first
            ' failure, and only this row is then set; earlier rows keep NULL.
            Try
                cmd.CommandText = "UPDATE faccElem SET cod='" + ZenvozoUtil.Apo2(par.file) + "' WHERE ID=" + CStr(IDfacc) +
                                  " AND nr=" + CStr(i)
                cmd.ExecuteNonQuery()
            Catch ex As Exception
                cmd.CommandText = "ALTER TABLE faccElem ADD cod Text"
                cmd.ExecuteNonQuery()
                cmd.CommandText = "UPDATE faccElem SET cod='" + ZenvozoUtil.Apo2(par.file) + "' WHERE ID=" + CStr(IDfacc) +
                                  " AND nr=" + CStr(i)
                cmd.ExecuteNonQuery()
            End Try
            ' elemMat rows are keyed by (façade ID, tipo 1, element number i), the same i written
            ' to faccElem.nr. ApriFacc rebuilds that key by counting rows read.
            SalvaElemMat(par, cnn, IDfacc, 1, i)
        Next
    End Sub
    ''' <summary>
    ''' divGiuntiLab holds a 4×3 matrix per partition, one row per (nrI, nrJ) cell. Its Dnfw column
    ''' is used for both Dnfw and Kij values.
    ''' </summary>
    Public Sub CreaTabDnfw(ByRef cnn As SQLite.SQLiteConnection)
        Dim st As String = "CREATE TABLE `divGiuntiLab` ("
        st += "`ID` INTEGER DEFAULT 0,"
        st += "`nrI` Integer Default 0,"
        st += "`nrJ` INTEGER DEFAULT 0,"
        st += "`Dnfw` Double Default 0 )"
        Dim cmd As New SQLite.SQLiteCommand(st, cnn)
        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Creates the four per-partition tables, each CREATE guarded on its own, and then divGiuntiLab
    ''' through CreaTabDnfw.
    ''' </summary>
    Public Sub CreaTabDiv(ByRef cnn As SQLite.SQLiteConnection)
        Dim st As String = "CREATE TABLE divisori ("
        st += "ID INT DEFAULT 0,"
        st += "tipo TINYINT DEFAULT 0,"
        st += "descr TEXT,"
        st += "vol DOUBLE DEFAULT 0,"
        st += "indice DOUBLE DEFAULT 0,"
        st += "DnTw DOUBLE DEFAULT 0,"
        st += "destUso TINYINT DEFAULT 0,"
        st += "Mui INT DEFAULT 0)"
        Dim cmd As New SQLite.SQLiteCommand(st, cnn)
        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception

        End Try
        st = "CREATE TABLE divElem ("
        st += "ID INT DEFAULT 0,"
        st += "nr TINYINT DEFAULT 0,"
        st += "cat VARCHAR(5),"
        st += "descr VARCHAR(255),"
        st += "descrDett TEXT,"
        st += "massaSup DOUBLE DEFAULT 0,"
        st += "area DOUBLE DEFAULT 0,"
        st += "Rw DOUBLE DEFAULT 0,"
        st += "cod VARCHAR(5),"
        st += "orient INT DEFAULT 1)"
        cmd.CommandText = st
        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception

        End Try
        st = "CREATE TABLE divAdd ("
        st += "ID INT DEFAULT 0,"
        st += "nr TINYINT DEFAULT 0,"
        st += "cat VARCHAR(5),"
        st += "descr VARCHAR(255),"
        st += "descrDett TEXT,"
        st += "massaSup DOUBLE DEFAULT 0,"
        st += "DRw DOUBLE DEFAULT 0,"
        st += "datoAdd DOUBLE DEFAULT 0,"
        st += "cod VARCHAR(255),"
        st += "orient Int DEFAULT 1)"
        cmd.CommandText = st
        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception

        End Try
        st = "CREATE TABLE divGiunti ("
        st += "ID INT DEFAULT 0,"
        st += "nr TINYINT DEFAULT 0,"
        st += "tipo TINYINT DEFAULT 0,"
        st += "lungh DOUBLE DEFAULT 0)"
        cmd.CommandText = st
        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception

        End Try
        'Tabella unica Kij
        CreaTabDnfw(cnn)
    End Sub
    ''' <summary>
    ''' Writes one ClsDivisorio. The tipo argument, the list index from SalvaProg, goes into
    ''' divisori.tipo, while the elemMat keys use div.Tipo.
    ''' </summary>
    Public Sub SalvaDiv(ByRef div As ClsDivisorio, ByRef cnn As SQLite.SQLiteConnection, IDdiv As Integer, tipo As Integer)
        Dim cmd As New SQLite.SQLiteCommand
        cmd.Connection = cnn
        ' A missing divElem table triggers CreaTabDiv, which also creates divAdd and divGiunti.
        ' This is why the next two DELETEs have no Try.
        cmd.CommandText = "DELETE FROM divElem WHERE ID=" + CStr(IDdiv)
        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            If ex.Message Like "*no such table*" Then CreaTabDiv(cnn)
        End Try
        cmd.CommandText = "DELETE FROM divAdd WHERE ID=" + CStr(IDdiv)
        cmd.ExecuteNonQuery()
        cmd.CommandText = "DELETE FROM divGiunti WHERE ID=" + CStr(IDdiv)
        cmd.ExecuteNonQuery()
        cmd.CommandText = "INSERT INTO divisori (ID,tipo,descr,vol,indice,DnTw,destUso,Mui) VALUES (" +
            CStr(IDdiv) + "," + CStr(tipo) + ",'" + ZenvozoUtil.Apo2(div.descr) + "'," + ZenvozoUtil.VirgPunto(div.Vol.ToString) + "," +
            ZenvozoUtil.VirgPunto(div.Indice.ToString) + "," + ZenvozoUtil.VirgPunto(div.DnTw.ToString) + "," + CStr(div.DestUso) + "," +
            CStr(div.Mui) + ")"
        cmd.ExecuteNonQuery()
        ' The flag is stored in column bRijLab. On first failure the column is added, every row is
        ' set to 0, and this row is then set to the flag.
        Try
            cmd.CommandText = "UPDATE divisori SET bRijLab=" + CStr(div.BKijLab) + " WHERE ID=" + CStr(IDdiv)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            cmd.CommandText = "ALTER TABLE divisori ADD bRijLab TINYINT DEFAULT 0"
            cmd.ExecuteNonQuery()
            cmd.CommandText = "UPDATE divisori SET bRijLab=0"
            cmd.ExecuteNonQuery()
            cmd.CommandText = "UPDATE divisori SET bRijLab=" + CStr(div.BKijLab) + " WHERE ID=" + CStr(IDdiv)
            cmd.ExecuteNonQuery()
        End Try

        ' Unlike SalvaCalp, all nine par slots from 0 to 8 and all ten strAdd slots from 0 to 9
        ' are written, with nr equal to the slot index.
        For i As Integer = 0 To 8
            cmd.CommandText = "INSERT INTO divElem (ID,nr,cat,descr,descrDett,massaSup,area,Rw,cod,orient) VALUES (" + CStr(IDdiv) + "," + CStr(i) + ",'" +
                ZenvozoUtil.Apo2(div.par(i).cat) + "','" + ZenvozoUtil.Apo2(div.par(i).descr) + "','" + ZenvozoUtil.Apo2(div.par(i).descrDett) + "'," +
                ZenvozoUtil.VirgPunto(div.par(i).MassaSup.ToString) + "," + ZenvozoUtil.VirgPunto(div.par(i).area.ToString) + "," + ZenvozoUtil.VirgPunto(div.par(i).acu.Rw.ToString) + ",'" +
                ZenvozoUtil.Apo2(div.par(i).file) + "'," + CStr(div.par(i).Orient) + ")"
            cmd.ExecuteNonQuery()
            SalvaElemMat(div.par(i), cnn, IDdiv, div.Tipo, i)
        Next
        For i As Integer = 0 To 9
            cmd.CommandText = "INSERT INTO divAdd (ID,nr,cat,descr,descrDett,massaSup,DRw) VALUES (" + CStr(IDdiv) + "," + CStr(i) + ",'" +
 ZenvozoUtil.Apo2(div.strAdd(i).cat) + "','" + ZenvozoUtil.Apo2(div.strAdd(i).descr) + "','" + ZenvozoUtil.Apo2(div.strAdd(i).descrDett) + "'," +
        ZenvozoUtil.VirgPunto(div.strAdd(i).MassaSup.ToString) + "," + ZenvozoUtil.VirgPunto(div.strAdd(i).acu.DeltaRw.ToString) + ")"
            cmd.ExecuteNonQuery()
            ' Both columns are added in one recovery step. A table that has only one of them
            ' therefore makes the first ALTER fail inside the Catch, and that error leaves the
            ' method.
            Try
                cmd.CommandText = "UPDATE divAdd SET tipoDeltaR=" + CStr(div.strAdd(i).acu.TipoDeltaR) + ", tipoDeltaL=" + CStr(div.strAdd(i).acu.TipoDeltaL) +
                    " WHERE ID=" + CStr(IDdiv) + " AND nr=" + CStr(i)
                cmd.ExecuteNonQuery()
            Catch ex As Exception
                cmd.CommandText = "ALTER TABLE divAdd ADD tipoDeltaR TINYINT DEFAULT 0"
                cmd.ExecuteNonQuery()
                cmd.CommandText = "ALTER TABLE divAdd ADD tipoDeltaL TINYINT DEFAULT 0"
                cmd.ExecuteNonQuery()
                cmd.CommandText = "UPDATE divAdd SET tipoDeltaR=0, tipoDeltaL=0"
                cmd.ExecuteNonQuery()
                cmd.CommandText = "UPDATE divAdd SET tipoDeltaR=" + CStr(div.strAdd(i).acu.TipoDeltaR) + ", tipoDeltaL=" + CStr(div.strAdd(i).acu.TipoDeltaL) +
            " WHERE ID=" + CStr(IDdiv) + " AND nr=" + CStr(i)
                cmd.ExecuteNonQuery()
            End Try
            ' datoAdd holds RigDin for TipoDeltaR 1 or 11 and SpessD(0) otherwise. ApriDiv copies
            ' it into both, and TipoDeltaR, saved just above, says which one applies.
            If div.strAdd(i).acu.TipoDeltaR = 1 Or div.strAdd(i).acu.TipoDeltaR = 11 Then
                cmd.CommandText = "UPDATE divAdd SET datoAdd=" + ZenvozoUtil.VirgPunto(div.strAdd(i).acu.RigDin.ToString) + " WHERE ID=" + CStr(IDdiv) +
                                   " AND nr=" + CStr(i)
            Else
                cmd.CommandText = "UPDATE divAdd SET datoAdd=" + ZenvozoUtil.VirgPunto(div.strAdd(i).acu.SpessD(0).ToString) + " WHERE ID=" + CStr(IDdiv) +
                  " AND nr=" + CStr(i)
            End If
            cmd.ExecuteNonQuery()
            ' This UPDATE needs no migration step because CreaTabDiv already defines cod and
            ' orient for divAdd.
            cmd.CommandText = "UPDATE divAdd SET cod='" + ZenvozoUtil.Apo2(div.strAdd(i).file) + "', orient=" + CStr(div.strAdd(i).Orient) +
                " WHERE ID=" + CStr(IDdiv) +
                    " AND nr=" + CStr(i)
            cmd.ExecuteNonQuery()
            SalvaElemMat(div.strAdd(i), cnn, IDdiv, div.Tipo + 10, i)
        Next

        For i As Integer = 1 To 4
            With div.giunto(i)
                cmd.CommandText = "INSERT INTO divGiunti (ID,nr,tipo,lungh) VALUES (" + CStr(IDdiv) + "," + CStr(i) + "," + CStr(.Tipo) + "," +
                ZenvozoUtil.VirgPunto(.Lungh.ToString) + ")"
                cmd.ExecuteNonQuery()
                ' S1 and carico exist only for joint types 4 to 9. ApriDiv reads them under the
                ' same range test, and the two columns are added the first time one of these
                ' joints is saved.
                If .Tipo > 3 And .Tipo < 10 Then
                    Try

                        cmd.CommandText = "UPDATE divGiunti SET S1=" + ZenvozoUtil.VirgPunto(.S1.ToString) + ",carico=" + ZenvozoUtil.VirgPunto(.Carico.ToString) +
                            " WHERE ID=" + CStr(IDdiv) + " AND nr=" + CStr(i)
                        cmd.ExecuteNonQuery()
                    Catch ex As Exception
                        cmd.CommandText = "ALTER TABLE divGiunti ADD S1 DOUBLE DEFAULT 0"
                        cmd.ExecuteNonQuery()
                        cmd.CommandText = "ALTER TABLE divGiunti ADD carico DOUBLE DEFAULT 0"
                        cmd.ExecuteNonQuery()
                        cmd.CommandText = "UPDATE divGiunti Set S1=0,carico=0"
                        cmd.ExecuteNonQuery()
                        cmd.CommandText = "UPDATE divGiunti Set S1=" + ZenvozoUtil.VirgPunto(.S1.ToString) + ",carico=" + ZenvozoUtil.VirgPunto(.Carico.ToString) +
                            " WHERE ID=" + CStr(IDdiv) + " And nr=" + CStr(i)
                        cmd.ExecuteNonQuery()
                    End Try

                End If

            End With
        Next
        ' The 4×3 matrix is written only when the flag is above 0. ApriDiv reads it back under the
        ' same test.
        If div.BKijLab > 0 Then SalvaDnfw(IDdiv, div, cnn)
    End Sub
    ''' <summary>
    ''' Replaces this partition's 12 divGiuntiLab rows. Any error from the DELETE is taken as a
    ''' missing table, and CreaTabDnfw is called.
    ''' </summary>
    Private Sub SalvaDnfw(ID As Integer, ByRef div As ClsDivisorio, ByRef cnn As SQLite.SQLiteConnection)
        Dim cmd As New SQLite.SQLiteCommand("", cnn)
        Try
            cmd.CommandText = "DELETE FROM divGiuntiLab WHERE ID=" + CStr(ID)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            CreaTabDnfw(cnn)
        End Try

        ' A flag of 3 stores the Dnfw matrix; any other positive value stores Kij, in the same
        ' Dnfw column. The loops always write 12 rows, for nrI 1 to 4 and nrJ 1 to 3.
        If div.BKijLab = 3 Then
            For i As Integer = 1 To 4
                For j As Integer = 1 To 3
                    cmd.CommandText = "INSERT INTO divGiuntiLab (ID,nrI,nrJ,Dnfw) VALUES (" + CStr(ID) + "," + CStr(i) + "," + CStr(j) + "," +
                        ZenvozoUtil.VirgPunto(div.Dnfw(i, j).ToString) + ")"
                    cmd.ExecuteNonQuery()
                Next
            Next
        Else
            For i As Integer = 1 To 4
                For j As Integer = 1 To 3
                    cmd.CommandText = "INSERT INTO divGiuntiLab (ID,nrI,nrJ,Dnfw) VALUES (" + CStr(ID) + "," + CStr(i) + "," + CStr(j) + "," +
                        ZenvozoUtil.VirgPunto(div.Kij(i, j).ToString) + ")"
                    cmd.ExecuteNonQuery()
                Next
            Next
        End If

    End Sub
    ''' <summary>
    ''' Same layout as SalvaDnfw, but for calpGiuntiLab and the Lnfw column. Here a failed DELETE is
    ''' ignored, because calpGiuntiLab is created by CreaTabCalp.
    ''' </summary>
    Private Sub SalvaLnfw(ID As Integer, ByRef calp As ClsCalpestio, ByRef cnn As SQLite.SQLiteConnection)
        Dim cmd As New SQLite.SQLiteCommand("", cnn)
        Try
            cmd.CommandText = "DELETE FROM calpGiuntiLab WHERE ID=" + CStr(ID)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
        End Try

        ' Flag 3 selects the Lnfw matrix; other positive flags store Kij in the same column.
        ' ApriCalp makes the matching choice when loading.
        If calp.BKijLab = 3 Then
            For i As Integer = 1 To 4
                For j As Integer = 1 To 3
                    cmd.CommandText = "INSERT INTO calpGiuntiLab (ID,nrI,nrJ,Lnfw) VALUES (" + CStr(ID) + "," + CStr(i) + "," + CStr(j) + "," +
                        ZenvozoUtil.VirgPunto(calp.Lnfw(i, j).ToString) + ")"
                    cmd.ExecuteNonQuery()
                Next
            Next
        Else
            For i As Integer = 1 To 4
                For j As Integer = 1 To 3
                    cmd.CommandText = "INSERT INTO calpGiuntiLab (ID,nrI,nrJ,Lnfw) VALUES (" + CStr(ID) + "," + CStr(i) + "," + CStr(j) + "," +
                        ZenvozoUtil.VirgPunto(calp.Kij(i, j).ToString) + ")"
                    cmd.ExecuteNonQuery()
                Next
            Next
        End If


    End Sub

    ''' <summary>
    ''' Saves the whole project to sFile by way of a temporary copy of the template database. An
    ''' empty sFile means nothing happens.
    ''' </summary>
    Public Sub Salva()
        If sFile = "" Then
            Exit Sub
        End If
        Application.UseWaitCursor = True
        ' The temporary name is fixed. If an old temp file cannot be deleted, Now.ToBinary is
        ' appended, so the copy goes to a fresh name instead of failing.
        Dim sFileTemp As String = My.Computer.FileSystem.SpecialDirectories.Temp + "\temp.eg"

        If My.Computer.FileSystem.FileExists(sFileTemp) Then
            Try
                My.Computer.FileSystem.DeleteFile(sFileTemp)
            Catch ex As Exception
                sFileTemp += CStr(Now.ToBinary)
            End Try
        End If
        Try
            ' A failed template copy is only reported. Execution continues, and the connection
            ' below then opens whatever is at sFileTemp.
            My.Computer.FileSystem.CopyFile(ZenvozoIO.percorsoAppl + "\PROG\prog.eg", sFileTemp)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Salva", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Dim cnn As New SQLite.SQLiteConnection
        cnn.ConnectionString = "Data Source=" + sFileTemp + ";"
        cnn.Open()
        ' The main window title reflects Bclass and then TipoCalc, and it ends with the file name
        ' being saved.
        With FrmMainEcho
            If Prog.Bclass = 0 Then
                .Text = "WELTAVAN 7 - Progettazione requisiti acustici passivi - " + sFile
            Else
                If Prog.TipoCalc = 1 Then
                    .Text = "WELTAVAN 7 - Classificazione acustica - Progettazione - " + sFile
                Else
                    .Text = "WELTAVAN 7 - Classificazione acustica - Collaudo - " + sFile
                End If
            End If
        End With
        ' TipoCalc 2 writes the measurement tables; any other value writes the project tables.
        If Prog.TipoCalc = 2 Then
            SalvaMis(cnn)
        Else

            SalvaProg(cnn)
        End If
        Dim cmd As New SQLite.SQLiteCommand("DELETE FROM anagr", cnn)

        ' Any error on the DELETE is treated as a missing table. ZenvozoIO.CreaTabAnagr runs and
        ' the DELETE is repeated, so anagr ends up with exactly this one row.
        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            ZenvozoIO.CreaTabAnagr(cnn)
            cmd.ExecuteNonQuery()
        End Try
        With Prog.anagr
            cmd.CommandText = "INSERT INTO anagr (committente, indirizzo, telefono, email, esecutore, commento) VALUES ('" + ZenvozoUtil.Apo2(.committente) + "', '" +
                ZenvozoUtil.Apo2(.indirizzo) + "', '" + ZenvozoUtil.Apo2(.telefono) + "', '" + ZenvozoUtil.Apo2(.email) + "', '" + ZenvozoUtil.Apo2(.esecutore) + "', '" + ZenvozoUtil.Apo2(.commento) + "')"
            cmd.ExecuteNonQuery()
        End With
        ' The connection is closed and disposed before the copy so that the temporary file is no
        ' longer held open when it is copied.
        cnn.Close()
        cnn.Dispose()
        'Copio file da temp
        Try
            ' The target is deleted and then replaced by the filled temporary file, so the saved
            ' file is always a whole copy.
            If My.Computer.FileSystem.FileExists(sFile) Then My.Computer.FileSystem.DeleteFile(sFile)
            My.Computer.FileSystem.CopyFile(sFileTemp, sFile)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Salva", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' If the replacement fails, a new name is built from sFile with a Now.ToBinary suffix
            ' and ".eg", the temp file is copied there, and the user is told. sFile keeps the new
            ' name, so later saves go to it.
            sFile = sFile.Substring(0, sFile.Length - 5)
            sFile += CStr(Now.ToBinary) + ".eg"
            My.Computer.FileSystem.CopyFile(sFileTemp, sFile)
            MessageBox.Show("Problema di salvataggio: progetto recuperato nel file: " + sFile)
        End Try
        ' Leftover temp files are harmless, so a failed delete is ignored.
        Try
            My.Computer.FileSystem.DeleteFile(sFileTemp)
        Catch ex As Exception

        End Try
        Application.UseWaitCursor = False
        MsgBox("Salvataggio effettuato")
    End Sub
    ''' <summary>
    ''' Rewrites the material layers of one element in elemMat, keyed by (ID, tipo, IDelem). The old
    ''' rows for that key are removed first, then one row per material is added with nr 1, 2, 3….
    ''' </summary>
    Private Sub SalvaElemMat(ByRef par As ClsParete, ByRef cnn As SQLite.SQLiteConnection, ID As Integer, tipo As Integer, IDel As Integer)
        Dim cmd As New SQLite.SQLiteCommand("", cnn)
        cmd.CommandText = "DELETE FROM elemMat WHERE ID=" + CStr(ID) + " AND tipo=" + CStr(tipo) + " AND IDelem=" + CStr(IDel)
        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            ' The table is created through CreaTabElemMat, which runs on ZenvozoIO.connUte rather
            ' than on cnn.
            If ex.Message Like "*no such table*" Then CreaTabElemMat()
        End Try

        ' An Integer declared without a value starts at 0, so the first material gets nr 1.
        Dim i As Integer
        For Each mat As ClsMateriale In par.materiali
            i += 1
            cmd.CommandText = "INSERT INTO elemMat (ID,tipo,IDelem,nr,cat,descr,spess,massaSup,bUte) VALUES (" + CStr(ID) + "," + CStr(tipo) + "," + CStr(IDel) + "," + CStr(i) + ",'" + ZenvozoUtil.Apo2(mat.cat) + "','" +
                ZenvozoUtil.Apo2(mat.descr) + "'," + ZenvozoUtil.VirgPunto(mat.Spess.ToString) + "," + ZenvozoUtil.VirgPunto(mat.MassaSup.ToString) + "," + CStr(mat.bUte) + ")"
            cmd.ExecuteNonQuery()
        Next
    End Sub
    ''' <summary>
    ''' Has no Try, so if elemMat already exists on ZenvozoIO.connUte the CREATE error reaches the
    ''' caller, which is inside SalvaElemMat's Catch.
    ''' </summary>
    Private Sub CreaTabElemMat()
        Dim cmd As New SQLite.SQLiteCommand("", ZenvozoIO.connUte)
        cmd.CommandText = "CREATE TABLE elemMat("
        cmd.CommandText += "ID int DEFAULT 0,"
        cmd.CommandText += "tipo int DEFAULT 0,"
        cmd.CommandText += "IDelem int DEFAULT 0,"
        cmd.CommandText += "nr int DEFAULT 0,"
        cmd.CommandText += "cat text,"
        cmd.CommandText += "descr text,"
        cmd.CommandText += "spess double DEFAULT 0,"
        cmd.CommandText += "rho double DEFAULT 0,"
        cmd.CommandText += "massaSup double DEFAULT 0,"
        cmd.CommandText += "bUte byte DEFAULT 0)"
        cmd.ExecuteNonQuery()
    End Sub
    ''' <summary>
    ''' Replaces par.materiali with the elemMat rows for (ID, tipo, IDelem) in nr order. The key
    ''' must match the one SalvaElemMat used for that element.
    ''' </summary>
    Private Sub ApriElemMat(ByRef par As ClsParete, ByRef cnn As SQLite.SQLiteConnection, ID As Integer, tipo As Integer, IDel As Integer)
        par.materiali.Clear()
        Dim cmd As New SQLite.SQLiteCommand("SELECT * FROM elemMat WHERE ID = " + CStr(ID) + " AND tipo=" + CStr(tipo) + " AND IDelem=" + CStr(IDel) + " ORDER BY nr", cnn)
        Dim dr As SQLite.SQLiteDataReader = cmd.ExecuteReader
        Do While dr.Read
            Dim mat As New ClsMateriale

            mat.cat = dr("cat").ToString
            mat.descr = dr("descr").ToString
            mat.Spess = Val(ZenvozoUtil.VirgPunto(dr("spess").ToString))
            ' Density is derived rather than stored: massaSup 180 with spess 0.15 gives Rho 1200.
            ' Val returns a Double, so a spess of 0 gives Infinity, or NaN when massaSup is also
            ' 0, with no exception.
            mat.Rho = Val(ZenvozoUtil.VirgPunto(dr("massaSup").ToString)) / Val(ZenvozoUtil.VirgPunto(dr("spess").ToString))

            ' bUte falls back to 0 when the value cannot be converted, for example when it is
            ' DBNull.
            Try
                mat.bUte = CByte(dr("bUte"))
            Catch ex As Exception
                mat.bUte = 0
            End Try

            par.materiali.Add(mat)
        Loop
        dr.Close()
    End Sub

    ''' <summary>
    ''' OleDb counterpart of ApriElemMat. With a negative tipo it reads the strati table by ID
    ''' alone; otherwise it reads elemStrati by the full key.
    ''' </summary>
    Private Sub ApriStratiMdb(ByRef par As ClsParete, ByRef cnn As OleDb.OleDbConnection, ID As Integer, tipo As Integer, IDel As Integer)
        par.materiali.Clear()

        Dim cmd As New OleDb.OleDbCommand("SELECT * FROM strati WHERE ID = " + CStr(ID) + " ORDER BY nr", cnn)

        If tipo >= 0 Then cmd.CommandText = "SELECT * FROM elemStrati WHERE ID = " + CStr(ID) + " AND tipo=" + CStr(tipo) + " AND IDelem=" + CStr(IDel) + " ORDER BY nr"
        ' Any reader or conversion error is swallowed. The element then keeps whatever materials
        ' were added before the failure, or none.
        Try


            Dim dr As OleDb.OleDbDataReader = cmd.ExecuteReader

            Do While dr.Read
                Dim mat As New ClsMateriale
                mat.cat = dr("cat").ToString
                mat.descr = dr("descr").ToString
                mat.Spess = Val(ZenvozoUtil.VirgPunto(dr("spess").ToString))
                mat.Rho = Val(ZenvozoUtil.VirgPunto(dr("massaSup").ToString)) / Val(ZenvozoUtil.VirgPunto(dr("spess").ToString))
                Try
                    mat.bUte = CByte(dr("bUte"))
                Catch ex As Exception
                    mat.bUte = 0
                End Try
                par.materiali.Add(mat)
            Loop
            dr.Close()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Loads one alpha row by nr into ass. Only tipo, descr and the six coefficients are read.
    ''' </summary>
    Public Sub ApriMatAss(ByVal nr As Integer, ByRef ass As ClsElemAssorb, ByRef cnn As SQLite.SQLiteConnection)
        Dim cmd As New SQLite.SQLiteCommand("SELECT * FROM alpha WHERE nr = " + CStr(nr), cnn)
        Dim dr As SQLite.SQLiteDataReader = cmd.ExecuteReader
        dr.Read()

        With ass
            .Tipo = CByte(dr("tipo"))
            .Descr = dr("descr").ToString

            For i As Integer = 0 To 5
                ' Hz125 to kHz4 follow each other from Hz125 on, both in CreaTabAlpha's layout
                ' and in an older table whose azienda was appended at the end.
                .alpha(i) = dr(dr.GetOrdinal("Hz125") + i)
            Next
        End With
        dr.Close()
    End Sub
    ''' <summary>
    ''' Reads an absorption material from an OleDb file. Two key names and two column layouts are
    ''' accepted.
    ''' </summary>
    Public Sub ApriMatAssMdb(ByVal nr As Integer, ByRef ass As ClsElemAssorb, ByRef cnn As OleDb.OleDbConnection)
        Dim cmd As New OleDb.OleDbCommand("SELECT * FROM alpha WHERE ID = " + CStr(nr), cnn)
        Dim dr As OleDb.OleDbDataReader
        ' The row is looked up by ID first; if that query fails, it is retried with nr as the key
        ' column.
        Try
            dr = cmd.ExecuteReader
        Catch ex As Exception
            cmd.CommandText = "SELECT * FROM alpha WHERE nr = " + CStr(nr)
            dr = cmd.ExecuteReader
        End Try

        dr.Read()

        With ass
            .Descr = dr("descr").ToString
            ' If tipo can be read, coefficients start at column position 5. If that fails, azienda
            ' is read instead and coefficients start at position 3, for a layout without tipo.
            Try
                .Tipo = CByte(dr("tipo"))
                For i As Integer = 0 To 5
                    .alpha(i) = dr(i + 5)
                Next
            Catch ex As Exception
                .azienda = dr("azienda").ToString
                For i As Integer = 0 To 5
                    .alpha(i) = dr(i + 3)
                Next
            End Try

        End With
        dr.Close()
    End Sub

    ''' <summary>
    ''' Rebuilds an absorption set from assorb and its assElem rows in nr order. The stored indice
    ''' is not read: CalcIndice recomputes it after the elements are loaded.
    ''' </summary>
    Public Function ApriAssorb(ByVal ID As Integer, ByRef cnn As SQLite.SQLiteConnection) As ClsAssorb
        Dim cmd As New SQLite.SQLiteCommand("SELECT * FROM assorb WHERE ID = " + CStr(ID), cnn)
        Dim dr As SQLite.SQLiteDataReader = cmd.ExecuteReader
        dr.Read()
        Dim Assorb As New ClsAssorb
        With Assorb
            .descr = dr("descr").ToString
            .Tipo = dr("tipo")
            .Vol = dr("vol")
            .DestUso = dr("destUso")
            .TipoScuola = dr("tipoScuola")
        End With

        'Carico gli elementi
        Dim cmdE As New SQLite.SQLiteCommand("SELECT * FROM assElem WHERE ID=" + CStr(ID) + " ORDER BY nr", cnn)
        Dim dr1 As SQLite.SQLiteDataReader = cmdE.ExecuteReader
        Dim ass As ClsElemAssorb
        If dr1.IsClosed = False Then
            While dr1.Read
                ass = New ClsElemAssorb
                With ass
                    .Tipo = dr1("tipo")
                    .descr = dr1("descr").ToString

                    ' Undoes SalvaAssorb's reuse of area: for Tipo 1 the value goes back into Nr,
                    ' and for any other Tipo it is the area.
                    If .Tipo = 1 Then .Nr = dr1("area") Else .area = dr1("area")
                    ' Positions 5 to 10 are Hz125 to kHz4 in the CreaTabAssorb layout. For
                    ' example, alpha(2) reads position 7, Hz500.
                    For i As Integer = 0 To 5
                        .alpha(i) = dr1(i + 5)
                    Next
                End With
                Assorb.elemAss.Add(ass)
            End While
            dr1.Close()
        End If
        Assorb.CalcIndice()
        Return Assorb

    End Function

    ''' <summary>
    ''' OleDb version of ApriAssorb that fills the passed ClsAssorb instead of returning a new one.
    ''' destUso may be missing, and then the field keeps its earlier value.
    ''' </summary>
    Public Sub ApriAssorbMdb(ByVal ID As Integer, ByRef ass As ClsAssorb, ByRef cnn As OleDb.OleDbConnection)
        Dim cmd As New OleDb.OleDbCommand("SELECT * FROM assorb WHERE ID = " + CStr(ID), cnn)
        Dim dr As OleDb.OleDbDataReader = cmd.ExecuteReader
        dr.Read()
        Dim el As ClsElemAssorb

        With ass
            .descr = dr("descr").ToString
            .Tipo = dr("tipo")
            .Vol = dr("vol")
            Try
                .DestUso = dr("destUso")
            Catch ex As Exception
            End Try

            .TipoScuola = dr("tipoScuola")
        End With

        'Carico gli elementi
        Dim cmdE As New OleDb.OleDbCommand("SELECT * FROM assElem WHERE ID=" + CStr(ID) + " ORDER BY nr", cnn)
        Dim dr1 As OleDb.OleDbDataReader = cmdE.ExecuteReader
        If dr1.IsClosed = False Then
            While dr1.Read
                el = New ClsElemAssorb
                With el
                    .Tipo = dr1("tipo")
                    .descr = dr1("descr").ToString

                    If .Tipo = 1 Then .Nr = dr1("area") Else .area = dr1("area")
                    For i As Integer = 0 To 5
                        .alpha(i) = dr1(i + 5)
                    Next
                End With
                ass.elemAss.Add(el)
            End While
            dr1.Close()
        End If

        ass.CalcIndice()
    End Sub
    ''' <summary>
    ''' Rebuilds one sample by (tipo, ID). The header fields stay at their constructor values if no
    ''' calc row exists, and the measurements are read either way.
    ''' </summary>
    Public Function ApriCamp(ByVal tipo As Integer, ByVal ID As Integer, ByRef cnn As SQLite.SQLiteConnection) As ClsCampione
        Dim camp As New ClsCampione(Prog.Bfiducia)
        camp.Tipo = tipo
        Dim cmd As New SQLite.SQLiteCommand("SELECT * FROM calc WHERE ID = " + CStr(ID) + " AND tipo=" + CStr(tipo), cnn)
        Dim dr As SQLite.SQLiteDataReader
        dr = cmd.ExecuteReader
        If dr.HasRows Then
            dr.Read()
            With camp
                .descr = dr("descr").ToString
                .Mh = dr("Mh")
                .Ch = dr("Ch")
                .Mui = CInt(dr("mui"))
            End With
        End If
        dr.Close()
        cmd.CommandText = "SELECT * FROM mis WHERE  ID = " + CStr(ID) + " AND tipo=" + CStr(tipo) + " ORDER BY IDmis"
        dr = cmd.ExecuteReader

        ' In VB a local declared inside a loop without a value keeps its value between iterations.
        ' i therefore counts 1, 2, 3…, and rows ordered by IDmis fill X(1) upward.
        Do While dr.Read
            Dim i As Integer
            i += 1
            camp.X(i) = dr("X")
        Loop
        dr.Close()
        Return camp
    End Function

    ''' <summary>
    ''' Rebuilds a ClsCalpestio from the current calp* tables. It falls back to single values held
    ''' in the calpestio row when calpElem cannot be read.
    ''' </summary>
    Public Function ApriCalp(ByVal ID As Integer, ByRef cnn As SQLite.SQLiteConnection) As ClsCalpestio
        Dim cmdC As New SQLite.SQLiteCommand("SELECT * FROM calpestio WHERE ID = " + CStr(ID), cnn)
        Dim drC As SQLite.SQLiteDataReader = cmdC.ExecuteReader
        drC.Read()
        Dim newID As Byte = 0
        ' Reverses SalvaCalp's tipo = Tipo × 10 + list index. A stored 17 gives 1 and a stored 3
        ' gives 0, which holds while Tipo is 0 or 1.
        If CByte(drC("tipo")) > 10 Then newID = 1
        Dim calp As New ClsCalpestio(newID)


        With calp
            .descr = drC("descr").ToString
            .DestUso = CByte(drC("destUso"))
            ' A missing bLijLab column, as in older files, leaves the flag at 0, so no matrix is
            ' loaded below.
            Try
                .BKijLab = CByte(drC("bLijLab"))
            Catch ex As Exception
                .BKijLab = 0
            End Try

        End With
        drC.Close()
        Try

            'Carico elementi
            cmdC.CommandText = "SELECT * FROM calpElem WHERE ID = " + CStr(ID) + " ORDER BY nr"
            drC = cmdC.ExecuteReader
            Do While drC.Read

                ' The stored nr is used as the slot index. Only slots saved by SalvaCalp (0, 2, 5
                ' to 8) are overwritten.
                With calp.par(drC("nr"))
                    .cat = drC("cat").ToString
                    .Orient = CInt(drC("orient"))
                    .descr = drC("descr").ToString
                    .descrDett = drC("descrDett").ToString
                    .MassaSup = drC("massaSup")
                    .area = drC("area")
                    .acu.Rw = drC("Rw")
                    .acu.Lnw = drC("Lnw")
                End With
                ApriElemMat(calp.par(drC("nr")), cnn, ID, calp.Tipo + 20, drC("nr"))
            Loop
            drC.Close()
        Catch ex As Exception
            ' Fallback for files without calpElem: only slot 0 of par and of strAdd is filled,
            ' from named columns of the calpestio row.
            If drC.IsClosed = False Then drC.Close()
            drC.Close()
            'I dati  sono quelli vecchi
            cmdC.CommandText = "SELECT * FROM calpestio WHERE ID = " + CStr(ID)
            drC = cmdC.ExecuteReader
            drC.Read()

            calp.par(0).descr = drC("descrsol").ToString
            calp.par(0).MassaSup = drC("massasol")
            calp.par(0).acu.Lnw = drC("Lnw")

            calp.strAdd(0).descr = drC("descrmass").ToString
            calp.strAdd(0).MassaSup = drC("massamass")
            calp.strAdd(0).acu.DeltaLw = drC("deltaLnw")
            drC.Close()
        End Try
        ' Errors while reading added layers or joints are swallowed, so an older file still loads
        ' with what could be read.
        Try
            'Strati aggiunti
            cmdC.CommandText = "SELECT * FROM calpAdd WHERE ID = " + CStr(ID) + " ORDER BY nr"
            drC = cmdC.ExecuteReader
            Do While drC.Read
                Dim i As Integer = CInt(drC("nr"))
                With calp.strAdd(i)
                    .cat = drC("cat").ToString
                    .Orient = CInt(drC("orient"))
                    .descr = drC("descr").ToString
                    .descrDett = drC("descrDett").ToString
                    .MassaSup = drC("massaSup")
                    ' ClsAcu.CalcDeltaRw reads the lining's own mass from acu.
                    .acu.MassaSup = .MassaSup
                    ' datoAdd is loaded into both RigDin and SpessD(0), because SalvaCalp stored
                    ' one or the other.
                    .acu.RigDin = drC("datoAdd")
                    .acu.SpessD(0) = drC("datoAdd")
                    .acu.DeltaRw = drC("DRw")
                    .acu.DeltaLw = drC("DLw")
                End With
                ApriElemMat(calp.strAdd(drC("nr")), cnn, ID, calp.Tipo + 30, drC("nr"))

            Loop
            drC.Close()

            'Caricamento giunti
            cmdC.CommandText = "SELECT * FROM calpGiunti WHERE ID = " + CStr(ID) + " ORDER BY nr"
            drC = cmdC.ExecuteReader

            Do While drC.Read
                With calp.giunto(drC("nr"))
                    .Tipo = drC("tipo")
                    .Lungh = drC("lungh")
                End With
            Loop
            drC.Close()
        Catch
        End Try
        ' Mirrors SalvaLnfw: flag 3 fills Lnfw, other positive flags fill Kij, and both are read
        ' from the same Lnfw column.
        Try
            If calp.BKijLab > 0 Then
                cmdC.CommandText = "SELECT * FROM calpGiuntiLab WHERE ID=" + CStr(ID)
                drC = cmdC.ExecuteReader
                Do While drC.Read
                    If calp.BKijLab = 3 Then
                        calp.Lnfw(drC("nrI"), drC("nrJ")) = drC("Lnfw")
                    Else
                        calp.Kij(drC("nrI"), drC("nrJ")) = drC("Lnfw")
                    End If
                Loop
                drC.Close()
            End If
        Catch ex As Exception

        End Try
        calp.CalcIndice()
        Return calp
    End Function

    ''' <summary>
    ''' OleDb version that sets only descr and, when present, DestUso on the passed object. It then
    ''' recomputes its index; an empty result leaves the object unchanged.
    ''' </summary>
    Public Sub ApriCalpMdb(ByVal ID As Integer, ByRef calp As ClsCalpestio, ByRef cnn As OleDb.OleDbConnection)
        Dim cmd As New OleDb.OleDbCommand("SELECT * FROM calpestio WHERE ID = " + CStr(ID), cnn)

        Dim dr As OleDb.OleDbDataReader
        dr = cmd.ExecuteReader
        If dr.HasRows Then
            dr.Read()
            Dim tipo As Integer = dr("tipo")
            With calp
                .descr = dr("descr").ToString
                Try
                    .DestUso = CByte(dr("destUso"))
                Catch
                End Try

                .CalcIndice()
            End With
        End If
        dr.Close()

    End Sub

    ''' <summary>
    ''' Rebuilds a ClsDivisorio from divisori and its child tables. The constructor receives the
    ''' stored tipo, which is the list index SalvaProg passed to SalvaDiv.
    ''' </summary>
    Public Function ApriDiv(ByVal ID As Integer, ByRef cnn As SQLite.SQLiteConnection) As ClsDivisorio
        Dim cmd As New SQLite.SQLiteCommand("SELECT * FROM divisori WHERE ID = " + CStr(ID), cnn)
        Dim dr As SQLite.SQLiteDataReader = cmd.ExecuteReader

        dr.Read()
        Dim divis As New ClsDivisorio(CByte(dr("tipo")))

        With divis
            .descr = dr("descr").ToString
            .DestUso = CByte(dr("destUso"))
            .Vol = dr("vol")
            ' Older files have no bRijLab column, and then the flag falls back to 0.
            Try
                .BKijLab = CByte(dr("bRijLab"))
            Catch ex As Exception
                .BKijLab = 0
            End Try
        End With
        dr.Close()

        'Carico gli elementi
        'Caratteristiche parete divisoria
        cmd.CommandText = "SELECT * FROM divElem WHERE ID = " + CStr(ID) + " ORDER BY nr"

        dr = cmd.ExecuteReader
        Do While dr.Read

            With divis.par(dr("nr"))
                .cat = dr("cat").ToString
                .file = dr("cod").ToString
                .Orient = CInt(dr("orient"))
                .descr = dr("descr").ToString
                .descrDett = dr("descrDett").ToString
                .MassaSup = dr("massaSup")
                .area = dr("area")
                .acu.Rw = dr("Rw")

            End With

            ' The material key uses divis.Tipo for par and divis.Tipo + 10 for strAdd, matching
            ' SalvaDiv.
            ApriElemMat(divis.par(dr("nr")), cnn, ID, divis.Tipo, dr("nr"))
        Loop
        dr.Close()
        'Controparete
        cmd.CommandText = "SELECT * FROM divAdd WHERE ID = " + CStr(ID) + " ORDER BY nr"
        dr = cmd.ExecuteReader
        Do While dr.Read

            Dim i As Integer = dr("nr")
            With divis.strAdd(i)
                .cat = dr("cat").ToString
                .file = dr("cod").ToString
                .Orient = CInt(dr("orient"))
                .descr = dr("descr").ToString
                .descrDett = dr("descrDett").ToString
                .MassaSup = dr("massaSup")
                ' ClsAcu.CalcDeltaRw reads the lining's own mass from acu.
                .acu.MassaSup = .MassaSup
                .acu.RigDin = dr("datoAdd")
                .acu.SpessD(0) = dr("datoAdd")

                ' tipoDeltaL and tipoDeltaR may be missing in older files. The fields then keep
                ' their constructor values.
                Try
                    .acu.TipoDeltaL = dr("tipoDeltaL")
                    .acu.TipoDeltaR = dr("tipoDeltaR")
                Catch ex As Exception

                End Try

                .acu.DeltaRw = dr("DRw")
            End With
            ApriElemMat(divis.strAdd(dr("nr")), cnn, ID, divis.Tipo + 10, dr("nr"))
        Loop
        dr.Close()
        'Caricamento giunti
        cmd.CommandText = "SELECT * FROM divGiunti WHERE ID = " + CStr(ID) + " ORDER BY nr"
        dr = cmd.ExecuteReader
        Do While dr.Read
            With divis.giunto(dr("nr"))
                .Tipo = dr("tipo")
                .Lungh = dr("lungh")
                ' Same range as SalvaDiv. Where the columns are absent, S1 and Carico keep their
                ' constructor values.
                If .Tipo > 3 And .Tipo < 10 Then
                    Try

                        .S1 = dr("S1")
                        .Carico = dr("carico")
                    Catch ex As Exception

                    End Try

                End If

            End With
        Loop
        dr.Close()

        ' Flag 3 fills Dnfw and other positive flags fill Kij. Read errors are swallowed, leaving
        ' the matrices as constructed.
        Try
            If divis.BKijLab > 0 Then
                cmd.CommandText = "SELECT * FROM divGiuntiLab WHERE ID=" + CStr(ID)
                dr = cmd.ExecuteReader
                Do While dr.Read
                    If divis.BKijLab = 3 Then
                        divis.Dnfw(dr("nrI"), dr("nrJ")) = dr("Dnfw")
                    Else
                        divis.Kij(dr("nrI"), dr("nrJ")) = dr("Dnfw")
                    End If
                Loop
                dr.Close()
            End If
        Catch ex As Exception

        End Try

        divis.CalcIndice()
        ' After CalcIndice, partitions of Tipo above 5 take DnTw as their index.
        If divis.Tipo > 5 Then divis.Indice = divis.DnTw
        Return divis
    End Function

    ''' <summary>
    ''' OleDb version of ApriDiv. Rows with an empty cat are skipped, and cod, orient and descrDett
    ''' are optional.
    ''' </summary>
    Public Function ApriDivMdb(ByVal ID As Integer, ByRef cnn As OleDb.OleDbConnection) As ClsDivisorio
        Dim cmd As New OleDb.OleDbCommand("SELECT * FROM divisori WHERE ID = " + CStr(ID), cnn)
        Dim dr As OleDb.OleDbDataReader = cmd.ExecuteReader

        dr.Read()
        Dim cmdE As New OleDb.OleDbCommand("", cnn)
        Dim div As New ClsDivisorio(CByte(dr("tipo")))

        With div
            .descr = dr("descr").ToString
            Try
                .DestUso = CByte(dr("destUso"))
            Catch
            End Try

            .Vol = dr("vol")

        End With


        'Carico gli elementi
        Dim drE As OleDb.OleDbDataReader
        'Caratteristiche parete divisoria
        cmdE.CommandText = "SELECT * FROM divElem WHERE ID = " + CStr(ID) + " AND cat<>'' ORDER BY nr"

        ' The divisori reader is still open while these readers run. It is closed just before the
        ' return.
        drE = cmdE.ExecuteReader
        Do While drE.Read

            With div.par(drE("nr"))
                .cat = drE("cat").ToString
                Try
                    .file = drE("cod").ToString
                Catch ex As Exception
                End Try

                Try
                    .Orient = CInt(drE("orient"))
                Catch ex As Exception

                End Try

                .descr = drE("descr").ToString
                ' An empty descr falls back to a titolo column when it exists.
                If .descr = "" Then
                    Try
                        .descr = drE("titolo").ToString

                    Catch ex As Exception

                    End Try

                End If
                ' Without a descrDett column, the detailed description is a copy of descr.
                Try
                    .descrDett = drE("descrDett").ToString
                Catch ex As Exception
                    .descrDett = drE("descr").ToString
                End Try

                .MassaSup = drE("massaSup")
                .area = drE("area")
                .acu.Rw = drE("Rw")

            End With

            ' Layers come from elemStrati with the same tipo scheme used in elemMat: div.Tipo for
            ' par and div.Tipo + 10 for strAdd.
            ApriStratiMdb(div.par(drE("nr")), cnn, ID, div.Tipo, drE("nr"))
        Loop
        drE.Close()
        'Controparete
        cmdE.CommandText = "SELECT * FROM divAdd WHERE ID = " + CStr(ID) + " AND cat<>'' ORDER BY nr"
        drE = cmdE.ExecuteReader
        Do While drE.Read

            With div.strAdd(drE("nr"))
                .cat = drE("cat").ToString
                Try
                    .file = drE("cod").ToString
                Catch ex As Exception
                End Try

                Try
                    .Orient = CInt(drE("orient"))
                Catch ex As Exception

                End Try
                .descr = drE("descr").ToString
                If .descr = "" Then .descr = drE("titolo").ToString
                Try
                    .descrDett = drE("descrDett").ToString
                Catch ex As Exception
                    .descrDett = drE("descr").ToString
                End Try
                .MassaSup = drE("massaSup")
                .acu.MassaSup = .MassaSup
                .acu.DeltaRw = drE("DRw")
                .acu.RigDin = drE("datoAdd")
                .acu.SpessD(0) = drE("datoAdd")

            End With

            ApriStratiMdb(div.strAdd(drE("nr")), cnn, ID, div.Tipo + 10, drE("nr"))
        Loop
        drE.Close()
        'Caricamento giunti
        cmdE.CommandText = "SELECT * FROM divGiunti WHERE ID = " + CStr(ID) + " ORDER BY nr"
        drE = cmdE.ExecuteReader
        Do While drE.Read
            With div.giunto(drE("nr"))
                .Tipo = drE("tipo")
                .Lungh = drE("lungh")

            End With
        Loop
        drE.Close()
        div.CalcIndice()
        If div.Tipo > 5 Then div.Indice = div.DnTw
        dr.Close()
        Return div
    End Function
    ''' <summary>
    ''' Rebuilds a ClsFacciata and appends one ClsParete per faccElem row in nr order. indice and
    ''' Mui are not read; the index is recomputed by CalcIndice.
    ''' </summary>
    Public Function ApriFacc(ByVal ID As Integer, ByRef cnn As SQLite.SQLiteConnection) As ClsFacciata
        Dim fac As New ClsFacciata
        Dim cmd As New SQLite.SQLiteCommand("SELECT * FROM facciate WHERE ID = " + CStr(ID), cnn)
        Dim dr As SQLite.SQLiteDataReader = cmd.ExecuteReader
        dr.Read()
        With fac
            .descr = dr("descr").ToString
            .Vol = dr("vol")
            .CorrK = dr("corrK")
            .IndForma = dr("indForma")
            .IndH = dr("indH")
            .IndAlpha = dr("indAlpha")
            .DestUso = CByte(dr("destUso"))
        End With

        Dim cmdE As New SQLite.SQLiteCommand("SELECT * FROM faccElem WHERE ID = " + CStr(ID) + " ORDER BY nr", cnn)
        Dim re As SQLite.SQLiteDataReader = cmdE.ExecuteReader
        Dim nrEl As Integer
        Do While re.Read
            Dim par As New ClsParete(Nothing)
            With par
                .cat = re("cat").ToString
                .file = re("cod").ToString
                .descr = re("descr").ToString


                .descrDett = re("descrDett").ToString
                .area = re("area")
                .acu.Rw = re("Rw")
                .acu.Lnw = re("Dnew")
            End With
            ' The counter gives 1, 2, 3… in nr order, matching the IDelem that SalvaFacc used when
            ' nr had no gaps.
            nrEl += 1
            ApriElemMat(par, cnn, ID, 1, nrEl)
            fac.elementi.Add(par)
        Loop
        fac.CalcIndice()
        Return fac
    End Function
    ''' <summary>
    ''' OleDb version of ApriFacc that fills the passed façade. destUso and cod are optional, and an
    ''' empty descr falls back to titolo.
    ''' </summary>
    Public Sub ApriFaccMdb(ByVal ID As Integer, ByRef facc As ClsFacciata, ByRef cnn As OleDb.OleDbConnection)
        Dim cmd As New OleDb.OleDbCommand("SELECT * FROM facciate WHERE ID = " + CStr(ID), cnn)
        Dim dr As OleDb.OleDbDataReader = cmd.ExecuteReader
        dr.Read()
        With facc
            .descr = dr("descr").ToString
            .Vol = dr("vol")
            .CorrK = dr("corrK")
            .IndForma = dr("indForma")
            .IndH = dr("indH")
            .IndAlpha = dr("indAlpha")
            Try
                .DestUso = CByte(dr("destUso"))
            Catch ex As Exception
            End Try
        End With

        Dim cmdE As New OleDb.OleDbCommand("SELECT * FROM faccElem WHERE ID = " + CStr(ID) + " ORDER BY nr", cnn)
        Dim re As OleDb.OleDbDataReader = cmdE.ExecuteReader
        Dim nrEL As Integer
        Do While re.Read
            Dim par As New ClsParete(Nothing)
            With par
                .cat = re("cat").ToString
                Try
                    .file = re("cod").ToString
                Catch ex As Exception
                End Try


                .descr = re("descr").ToString
                If .descr = "" Then .descr = re("titolo").ToString
                Try
                    .descrDett = re("descrDett").ToString
                Catch ex As Exception
                    .descrDett = re("descr").ToString
                End Try

                .area = re("area")
                .acu.Rw = re("Rw")
                .acu.Lnw = re("Dnew")
            End With
            nrEL += 1
            ' Façade layers are read from elemStrati with tipo 1 and the running element number,
            ' like the elemMat key in ApriFacc.
            ApriStratiMdb(par, cnn, ID, 1, nrEL)
            facc.elementi.Add(par)
        Loop
        facc.CalcIndice()
    End Sub

End Module
