' Loads building elements of one category from the SQLite Pareti table into a DataGridView, and
' maps codes and indexes to Italian display labels. CaricaElementi picks the query and the
' connection from the category code, repairs a missing table or column once and retries, then
' chooses or loads an image list. Last, it sets column visibility, headers, cell values and widths
' from that same code.
Imports System.Data.SQLite
Imports it.zenvozo.base
Imports System.IO

Module modEcho

    Public Prog As ClsUnitaImm

    ''' <summary>
    ''' cat is a category code as named by NomeCat, and filtro narrows rows by description text.
    ''' azienda filters the four company codes and names their image folder. Passing 1 for nSpess,
    ''' nRw or nLnw hides the thickness, acoustic or Lnw column after loading.
    ''' </summary>
    Public Sub CaricaElementi(ByVal cat As String, ByRef grd As DataGridView, Optional ByVal nSpess As Byte = 0, Optional ByVal nRw As Byte = 0, Optional ByVal nLnw As Byte = 0, Optional ByVal filtro As String = "", Optional ByVal azienda As String = "")
        Dim s As String
        ' TPU and TSU also take rows whose cat is the generic 'Parete' or 'Solaio'. Rows without a
        ' cat are split by orient, so a row with orient 2 shows only under TPU and one with orient
        ' 0 only under TSU.
        Select Case cat
            Case "TPU"
                s = "SELECT * FROM Pareti WHERE (cat = @cat OR cat='Parete' OR ((cat is null OR cat='') AND orient>0))"
            Case "TSU"
                s = "SELECT * FROM Pareti WHERE (cat = @cat OR cat='Solaio' OR ((cat is null OR cat='') AND orient<1))"
            Case "TPA", "TSA", "AMA", "APA"
                s = "SELECT * FROM Pareti WHERE cat = @cat AND azienda=@azienda"
            Case Else
                s = "SELECT * FROM Pareti WHERE cat = @cat"
        End Select

        ' The TPU/TSU clauses are parenthesised so the appended AND applies to every OR branch.
        If filtro <> "" Then
            s = s & " AND descr LIKE '%" & ZenvozoUtil.Apo2(filtro) & "%'"
        End If

        s = s & " ORDER BY IDpar"

        Dim rs As SQLiteDataReader

        Dim cmd As New SQLiteCommand
        cmd.CommandText = s
        cmd.Parameters.AddWithValue("@cat", cat)
        If s.Contains("@azienda") Then cmd.Parameters.AddWithValue("@azienda", azienda)

        ' Codes ending in U or A read connUte and all others read conn: TPU and SU go to connUte,
        ' TPS and SE to conn.
        If cat Like "*U" Or cat Like "*A" Then
            cmd.Connection = ZenvozoIO.connUte
        Else
            cmd.Connection = ZenvozoIO.conn
        End If
        ' Three failures are repaired: a missing table, a missing azienda column and a missing cat
        ' column. Only one repair is made per call, and the query is then run once more. A second
        ' failure, or a message matching none of the cases, leaves this method uncaught.
        Try
            rs = cmd.ExecuteReader()
        Catch ex As Exception
            If ex.Message Like "*no such table*" Then
                ZenvozoIO.CreaTabPareti(cmd.Connection)
            ElseIf ex.Message Like "*azienda*" Then
                Dim cmds As New SQLiteCommand("ALTER TABLE pareti ADD azienda VARCHAR(255)", cmd.Connection)
                cmds.ExecuteNonQuery()
            ElseIf ex.Message Like "*cat*" Then
                Dim cmds As New SQLiteCommand("ALTER TABLE pareti ADD cat VARCHAR(10)", cmd.Connection)
                cmds.ExecuteNonQuery()
            End If
            rs = cmd.ExecuteReader()

        End Try

        ' Codes without their own list, such as TPU, SE or PU, keep this empty list, so the
        ' picture column is hidden below.
        Dim s1 As New ImageList

        Select Case cat
            Case "TPS"
                s1 = FrmImageList.imlTPS
            Case "TPD"
                s1 = FrmImageList.imlTPD
            Case "TPC"
                s1 = FrmImageList.imlTPC
            Case "TPL"
                s1 = FrmImageList.imlTPL
            Case "TSL"
                s1 = FrmImageList.imlTSL
            Case "TSP"
                s1 = FrmImageList.imlTSP
            Case "AME"
                s1 = FrmImageList.imlAME
            ' The shared imlAzienda list is cleared and refilled from disk on every call. Each
            ' file is keyed by its name without the last four characters, so 'X12.png' becomes
            ' 'X12', the key rows look up through their file field.
            Case "TPA", "TSA", "AMA", "APA"
                s1 = FrmImageList.imlAzienda
                With s1
                    .Images.Clear()
                    Dim sImm As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Software ZENVOZO\WELTAVAN 7\" & azienda
                    If My.Computer.FileSystem.DirectoryExists(sImm) Then
                        Dim di As New DirectoryInfo(sImm)
                        Dim file As FileInfo()
                        file = di.GetFiles

                        Dim Img As Image
                        Dim sChiave As String

                        For Each fil In file
                            Try
                                ' Copying into a new Bitmap and disposing the loaded image
                                ' releases the lock Image.FromFile holds on the file. Files that
                                ' fail to load or add are skipped.
                                Using imgFile As Image = Image.FromFile(fil.FullName)
                                    Img = New Bitmap(imgFile)
                                End Using
                                sChiave = fil.Name.Substring(0, fil.Name.Length - 4)
                                .Images.Add(sChiave, Img)
                            Catch ex As Exception

                            End Try

                        Next
                    End If
                End With
        End Select

        ' Columns 2 to 7 are hidden and then reopened per category. TSL shows thickness (2),
        ' surface mass (4), Rw (5) and Lnw (6); PU shows area (3) and Dnew (5).
        With grd
            For i As Byte = 2 To 7
                .Columns.Item(i).Visible = False 'cancella tutto
            Next

            If cat Like "T*" Or cat Like "A*" Then
                .Columns(2).Visible = True 'spessore tramezzature
                .Columns(4).Visible = True 'massa superficiale
            Else
                .Columns(3).Visible = True
                If cat Like "G*" Then
                    .Columns(3).HeaderText = "Lunghezza [m]"
                Else
                    .Columns(3).HeaderText = "Area [m²]"
                End If
            End If
            .Columns(5).Visible = True 'dati acustici
            If cat Like "P*" Then
                .Columns(5).HeaderText = "Dnew [dB]"
            ElseIf cat Like "A*" Then
                .Columns(5).HeaderText = "DRw [dB]"
            ElseIf cat Like "G*" Then
                .Columns(5).HeaderText = "Rs [dB]"
            Else
                .Columns(5).HeaderText = "Rw [dB]"
            End If

            ' Only floors (TS*) and floating screeds (AM*) show column 6, headed DLw for screeds
            ' and Lnw for floors.
            If cat Like "TS*" Or cat Like "AM*" Then
                .Columns(6).Visible = True
                If cat Like "A*" Then
                    .Columns(6).HeaderText = "DLw [dB]"
                Else
                    .Columns(6).HeaderText = "Lnw [dB]"
                End If
            End If

            .Rows.Clear()

            ' n counts rows read, starting at 0, and serves as the image position when no filter
            ' is set.
            Dim n As Integer
            Try
                While rs.Read()
                    .Rows.Add()
                    .Rows(.Rows.Count - 1).HeaderCell.Value = rs("IDpar").ToString()

                    If s1.Images.Count > 0 Then
                        If cat Like "*A" Then
                            ' Company rows find their picture by the key in the file field. Other rows
                            ' take the picture at their position n within the whole category, so the IDpar
                            ' order must match the image list order.
                            .Rows(.Rows.Count - 1).Cells(0).Value = s1.Images.Item(rs("file").ToString())
                        Else
                            ' A filter skips rows, so the row count no longer equals the position.
                            ' n is recomputed by counting category rows with a smaller IDpar: if
                            ' the first match has IDpar 9 and three rows have lower IDs, n is 3
                            ' and the fourth image is used.
                            If filtro <> "" Then
                                Using cmdPos As New SQLiteCommand("SELECT COUNT(*) FROM Pareti WHERE cat = @cat AND IDpar < @id", cmd.Connection)
                                    cmdPos.Parameters.AddWithValue("@cat", cat)
                                    cmdPos.Parameters.AddWithValue("@id", rs("IDpar"))
                                    n = CInt(cmdPos.ExecuteScalar())
                                End Using
                            End If
                            .Rows(.Rows.Count - 1).Cells(0).Value = s1.Images.Item(n)
                        End If

                    End If


                    .Rows(.Rows.Count - 1).Cells(1).Value = rs("descr")
                    .Rows(.Rows.Count - 1).Cells(4).Value = Format(rs("massaSup"), "0.0")

                    If cat Like "T*" Or cat Like "A*" Then

                        ' spess is multiplied by 100 for display, so 0.125 is shown as 12.5.
                        .Rows(.Rows.Count - 1).Cells(2).Value = (CDbl(rs("spess")) * 100).ToString("0.0")
                    ElseIf cat = "PE" Or cat = "SE" Then
                        .Rows(.Rows.Count - 1).Cells(3).Value = CDbl(rs("spess"))
                    Else
                        .Rows(.Rows.Count - 1).Cells(3).Value = CDbl(rs("areaTot"))
                    End If

                    ' P* codes fill the acoustic column from Lnw and all others from Rw. If
                    ' reading or formatting Rw throws, the cell stays empty.
                    If cat Like "P*" Then

                        .Rows(.Rows.Count - 1).Cells(5).Value = Format(rs("Lnw"), "0.0")
                    Else
                        Try
                            .Rows(.Rows.Count - 1).Cells(5).Value = Format(rs("Rw"), "0.0")
                        Catch

                        End Try
                    End If

                    ' Column 6 is filled for every code and falls back to "0" when Lnw cannot be
                    ' read or formatted.
                    Try
                        .Rows(.Rows.Count - 1).Cells(6).Value = Format(rs("Lnw"), "0.0")
                    Catch ex As Exception
                        .Rows(.Rows.Count - 1).Cells(6).Value = "0"
                    End Try

                    If cat Like "AM*" Then
                        .Rows(.Rows.Count - 1).Cells(7).Value = Format(rs("datoAdd"), "0.0")
                    End If
                    n += 1
                End While

            Finally
                rs.Close()
            End Try

            ' These options run after loading, so they override the visibility chosen per
            ' category.
            If nSpess = 1 Then
                .Columns(2).Visible = False
            End If
            If nRw = 1 Then
                .Columns(5).Visible = False
            End If
            If nLnw = 1 Then
                .Columns(6).Visible = False
            End If

            ' Column 1 takes the leftover width. That is the grid width minus row headers, the
            ' picture column when shown, 30 pixels and each visible column from 2 to 7. With width
            ' 600, headers 40 and picture 50, this gives 480; visible columns of 60 and 70 then
            ' leave 350.
            If s1.Images.Count > 0 Then
                .Columns(0).Visible = True
                .Columns(1).Width = .Width - .RowHeadersWidth - .Columns(0).Width - 30
            Else
                .Columns(0).Visible = False
                .Columns(1).Width = .Width - .RowHeadersWidth - 30
            End If

            For i As Byte = 2 To 7
                If .Columns(i).Visible = True Then .Columns(1).Width -= .Columns(i).Width
            Next
        End With


    End Sub

    ''' <summary>
    ''' Classes 0 to 4 give NP, I, II, III and IV; any other value, such as 5, gives NC.
    ''' </summary>
    Public Function Sclasse(ByVal cl As Byte) As String
        Dim s As String = ""

        Select Case cl
            Case 0 : s = "NP"
            Case 1 : s = "I"
            Case 2 : s = "II"
            Case 3 : s = "III"
            Case 4 : s = "IV"
            Case Else
                s = "NC"
        End Select

        Return s

    End Function
    ''' <summary>
    ''' Indexes 0 to 9 have names; any other index returns an empty string.
    ''' </summary>
    Public Function NomeIndice(ByVal Index As Integer) As String
        Dim s = ""
        Select Case Index
            Case 0 : s = "Potere fonoisolante dei divisori - Solai"
            Case 1 : s = "Isolamento acustico di facciata"
            Case 2 : s = "Potere fonoisolante dei divisori - Pareti"
            Case 3 : s = "Livello di rumore da calpestio"
            Case 4 : s = "Impianti a funzionamento continuo"
            Case 5 : s = "Impianti a funzionamento discontinuo"
            Case 6 : s = "Potere fonoisolante dei divisori tra ambienti della stessa unità immobiliare - Pareti"
            Case 7 : s = "Livello di rumore da calpestio tra ambienti della stessa unità immobiliare"
            Case 8 : s = "Potere fonoisolante dei divisori tra ambienti della stessa unità immobiliare - Solai"
            Case 9 : s = "Tempo di riverberazione"

        End Select

        Return s

    End Function

    ''' <summary>
    ''' Codes not listed, including any G* code, return an empty string.
    ''' </summary>
    Public Function NomeCat(ByVal cat As String) As String
        Dim s As String = ""

        Select Case cat
            Case "TPS" : s = "Parete semplice in laterizio"
            Case "TPD" : s = "Parete doppia in laterizio"
            Case "TPC" : s = "Parete semplice con controparete"
            Case "TPL" : s = "Parete in gesso rivestito"
            Case "TSL" : s = "Solaio in laterocemento"
            Case "TSP" : s = "Solaio a predalles"
            Case "TPU" : s = "Parete utente"
            Case "TSU" : s = "Solaio utente"

            Case "APE" : s = "Controparete predefinita"
            Case "APU" : s = "Controparete utente"
            Case "AME" : s = "Massetto galleggiante predefinito"
            Case "AMU" : s = "Massetto galleggiante utente"
            Case "ASE" : s = "Controsoffitto predefinito"
            Case "ASU" : s = "Controsoffitto utente"

            Case "SE" : s = "Serramento predefinito"
            Case "SU" : s = "Serramento utente"
            Case "PE" : s = "Piccolo elemento predefinito"
            Case "PU" : s = "Piccolo elemento utente"

            Case "TPA" : s = "Parete azienda Fonoval"
            Case "TSA" : s = "Solaio azienda Fonoval"
            Case "AMA" : s = "Massetto galleggiante azienda Fonoval"
            Case "APA" : s = "Controparete azienda Fonoval"


        End Select

        Return s

    End Function

    ''' <summary>
    ''' Uses 1 to 5 have names; 0, negatives and values above 5 return an empty string.
    ''' </summary>
    Public Function SdestUso(ByVal Index As Integer) As String
        Select Case Index
            Case 1 : Return "Edifici adibiti a residenza"
            Case 2 : Return "Edifici adibiti ad alberghi o pensioni"
            Case 3 : Return "Edifici adibiti ad uffici, attività commerciali, ricreative o di culto"
            Case 4 : Return "Edifici adibiti ad ospedali, cliniche o case di cura"
            Case 5 : Return "Edifici adibiti ad attività scolastiche a tutti i livelli"
            Case Else : Return ""

        End Select

    End Function

End Module
