' Reads weight readings from a scale in one of five configured text formats and shows them on the
' control. It also builds paged grids of article and group buttons from the database; clicking an
' article button loads that article into the label being prepared. The background worker parses
' each raw reading and passes the stability status and weight to the UI through upStat and upVaha,
' and upVaha also clears the shared readData flag. createButtons and createSkupButtons fill the
' shared buttonpages list, and AddButttonPage shows one of its pages in StatusPanel. MyButtClick
' reads the clicked article's row and fills a stitek record and several form fields.
Imports System.Data.OleDb
Imports System.Drawing
Imports System.IO
Imports System.Windows.Forms
Partial Public Class mainUI
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    '''  Načítání dat z COMu
    ''' </summary>
    Private Sub DataWorker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles DataWorker.DoWork
        ' The raw text received from the port arrives as the worker argument. Each branch below
        ' picks its parsing by the "Proto" setting, and any value other than "0" to "4" leaves the
        ' reading unused.
        Dim nacteno As String = CStr(e.Argument)

        Try


            ' Format 0 ignores a reading whose first character has code 6 and treats anything of
            ' 12 characters or fewer as incomplete. readData is raised while the reading is parsed
            ' and lowered afterwards.
            If Konfigurace.getKonf("Proto") = "0" Then
                If Not nacteno = "" Then
                    If Not Asc(nacteno.Substring(0, 1)) = 6 Then
                        readData = True
                        If nacteno.Length > 12 Then
                            Try
                                ' Control characters 1 and 2 are removed and the last two
                                ' characters are dropped before the first character is read as the
                                ' stability flag.
                                nacteno = nacteno.Replace(Chr(1), "")
                                nacteno = nacteno.Replace(Chr(2), "")
                                nacteno = nacteno.Substring(0, nacteno.Length - 2)
                                ' A leading "S" is reported as "ST", anything else as "US".
                                If nacteno.Substring(0, 1) = "S" Then
                                    ' DoWork runs off the UI thread, so control updates go through
                                    ' Invoke, which runs the delegate on the control's thread and
                                    ' waits for it to finish.
                                    Me.Invoke(New StatDelegate(AddressOf upStat), "ST")
                                Else
                                    Me.Invoke(New StatDelegate(AddressOf upStat), "US")
                                End If
                                ' Letters are stripped here, and what is left is shown as the
                                ' weight.
                                nacteno = tools.RemoveAplhaChars(nacteno)

                                ' The check swaps dots for commas so that a dotted decimal also
                                ' passes IsNumeric where the comma is the decimal separator. The
                                ' string passed to upVaha keeps its dots.
                                If IsNumeric(nacteno.Trim.Replace(".", ",")) Then
                                    Me.Invoke(New VahaDelegate(AddressOf upVaha), nacteno)
                                    ' A valid reading clears any message left on MessageLabel;
                                    ' only format 0 does this.
                                    Me.Invoke(New MethodInvoker(Sub() MessageLabel.Text = ""))
                                End If
                            Catch ex As Exception

                                log.WriteLog(ex.Message & vbCr & vbCr & Environment.StackTrace)
                                nacteno = ""
                            End Try
                        End If
                        readData = False
                    Else
                        readData = False
                    End If
                End If
            ElseIf Konfigurace.getKonf("Proto") = "1" Then
                Dim vaha As String = ""
                If Not nacteno = "" Then
                    If nacteno.Length > 12 Then
                        Try
                            Dim Values As String() = nacteno.Split(","c)
                            If Values.Length > 1 Then
                                Try
                                    If Values(0).Substring(0, 1) = "S" Then
                                        Me.Invoke(New StatDelegate(AddressOf upStat), "ST")
                                    Else
                                        Me.Invoke(New StatDelegate(AddressOf upStat), "US")
                                    End If
                                Catch ex As Exception
                                    ' A failure to read the flag is only logged, and parsing of
                                    ' the weight continues.
                                    log.WriteLog(ex.Message & vbCr & vbCr & Environment.StackTrace)
                                End Try
                                Try
                                    ' The last three characters of the fourth field are cut off
                                    ' and spaces are removed, so " 12.5 xx" becomes "12.5". A
                                    ' missing field, or one shorter than three characters, raises
                                    ' an exception and yields "0", which is then shown as the
                                    ' weight.
                                    vaha = Values(3).Substring(0, Values(3).Length - 3).Replace(" ", "")
                                Catch ex As Exception
                                    vaha = "0"
                                End Try
                                If IsNumeric(vaha.Trim.Replace(".", ",")) Then
                                    Me.Invoke(New VahaDelegate(AddressOf upVaha), vaha)
                                End If
                            End If
                        Catch ex As Exception
                            log.WriteLog(ex.Message & vbCr & vbCr & Environment.StackTrace)
                            nacteno = ""
                        End Try
                        readData = False
                    End If
                Else
                    readData = False
                End If
            ElseIf Konfigurace.getKonf("Proto") = "2" Then
                If Not nacteno = "" Then

                    If nacteno.Length > 12 Then
                        Try
                            nacteno = nacteno.Replace(Chr(1), "")
                            nacteno = nacteno.Replace(Chr(2), "")
                            nacteno = nacteno.Substring(0, nacteno.Length - 2)
                            If nacteno.Substring(0, 1) = "S" Then
                                Me.Invoke(New StatDelegate(AddressOf upStat), "ST")
                            Else
                                Me.Invoke(New StatDelegate(AddressOf upStat), "US")
                            End If

                            ' Example: the stripped text "ST,GS   12.50" becomes "  12.50" here
                            ' and then "12.50".
                            nacteno = nacteno.Substring(6)
                            nacteno = nacteno.Replace(" ", "")

                            If IsNumeric(nacteno.Trim.Replace(".", ",")) Then
                                Me.Invoke(New VahaDelegate(AddressOf upVaha), nacteno)
                            End If
                        Catch ex As Exception
                            log.WriteLog(ex.Message & vbCr & vbCr & Environment.StackTrace)
                            nacteno = ""
                        End Try
                        readData = False
                    End If
                Else
                    readData = False
                End If
            ElseIf Konfigurace.getKonf("Proto") = "3" Then
                Dim vaha As String = ""
                If Not nacteno = "" Then
                    If nacteno.Length > 12 Then
                        Try
                            Dim Values As String() = nacteno.Split(","c)
                            If Values.Length > 1 Then
                                Try
                                    If Values(0).Substring(0, 1) = "S" Then
                                        Me.Invoke(New StatDelegate(AddressOf upStat), "ST")
                                    Else
                                        Me.Invoke(New StatDelegate(AddressOf upStat), "US")
                                    End If
                                Catch ex As Exception
                                    log.WriteLog(ex.Message & vbCr & vbCr & Environment.StackTrace)
                                End Try
                                Try
                                    vaha = tools.RemoveAplhaChars(Values(1))
                                Catch ex As Exception
                                    vaha = "0"
                                End Try
                                If IsNumeric(vaha.Trim.Replace(".", ",")) Then
                                    Me.Invoke(New VahaDelegate(AddressOf upVaha), vaha)
                                End If
                            End If
                        Catch ex As Exception
                            log.WriteLog(ex.Message & vbCr & vbCr & Environment.StackTrace)
                            nacteno = ""
                        End Try
                        readData = False
                    End If
                Else
                    readData = False
                End If
            ElseIf Konfigurace.getKonf("Proto") = "4" Then
                Dim vaha As String = ""
                If Not nacteno = "" Then
                    If nacteno.Length > 12 Then
                        Try
                            Dim Values As String() = nacteno.Split(","c)
                            If Values.Length > 1 Then
                                Try
                                    If Values(0).Substring(0, 1) = "S" Then
                                        Me.Invoke(New StatDelegate(AddressOf upStat), "ST")
                                    Else
                                        Me.Invoke(New StatDelegate(AddressOf upStat), "US")
                                    End If
                                Catch ex As Exception
                                    log.WriteLog(ex.Message & vbCr & vbCr & Environment.StackTrace)
                                End Try
                                Try
                                    ' Fewer than three fields raises an exception here, which
                                    ' yields "0".
                                    vaha = tools.RemoveAplhaChars(Values(2))
                                Catch ex As Exception
                                    vaha = "0"
                                End Try
                                If IsNumeric(vaha.Trim.Replace(".", ",")) Then
                                    Me.Invoke(New VahaDelegate(AddressOf upVaha), vaha)
                                End If
                            End If
                        Catch ex As Exception
                            log.WriteLog(ex.Message & vbCr & vbCr & Environment.StackTrace)
                            nacteno = ""
                        End Try
                        readData = False
                    End If
                Else
                    readData = False
                End If
            End If
        Catch ex As Exception
            ' Any other failure is only logged, so the worker finishes without raising it.
            log.WriteLog(ex.Message & vbCr & vbCr & Environment.StackTrace)
        End Try
    End Sub

    Private Sub upAlibi(ByVal pvaha As String)
        alibiText.Text = pvaha
    End Sub
    ''' <summary>
    ''' Runs on the UI thread through Invoke. It restores the default background of the weight box,
    ''' shows the reading and lowers readData, which the parser also sets.
    ''' </summary>
    Private Sub upVaha(ByVal pvaha As String)
        hmotnost.BackColor = Color.FromKnownColor(KnownColor.Control)
        hmotnost.Text = pvaha
        readData = False
    End Sub
    ''' <summary>
    ''' Receives "ST" or "US" from the parser and shows it in vahastat.
    ''' </summary>
    Private Sub upStat(ByVal stat As String)
        vahastat.Text = stat
    End Sub
    ''' <summary>
    ''' Rebuilds buttonpages as a list of pages, each an ArrayList of 80 by 72 article buttons laid
    ''' out left to right and top to bottom to fit StatusPanel. ids filters the rows by that column,
    ''' and parSql, when given, replaces the whole query.
    ''' </summary>
    Private Sub createButtons(Optional ByVal ids As Integer = -1, Optional ByVal parSql As String = "")
        buttonpages = New ArrayList
        Dim pocetbutt, pocetobr As Integer
        Dim vymaz As Integer = 0

        Dim konec As Integer
        konec = 0

        Dim im As Integer = 0

        Dim sql As String

        Dim labsize As Size
        Dim iksc As Integer
        Dim iksp As Integer
        Dim iksr As Integer
        Dim iksl As Integer
        Dim iksy As Integer = 0
        iksl = 0
        iksp = 80
        iksr = 72
        labsize = New Size(iksp, iksr)
        ' Columns and rows are the whole numbers of buttons that fit the panel. A 400 by 300 panel
        ' gives 5 columns and 4 rows, so each page holds 20 buttons.
        iksc = CType(Math.Truncate(StatusPanel.Width / iksp), Int32)
        pocetobr = CType(Math.Truncate(StatusPanel.Height / iksr), Int32)
        pocetbutt = iksc * pocetobr
        sql = "SELECT * FROM artikly"
        ' The ids filter is only applied when the value is positive, so the default of -1 lists
        ' all articles.
        If ids > 0 Then sql &= " WHERE ids=" & ids

        ' "SortOrder" 1 sorts by intid, 2 by popis, and any other value by plu.
        If Konfigurace.getKonf("SortOrder") = "1" Then
            sql &= " ORDER BY intid"
        ElseIf Konfigurace.getKonf("SortOrder") = "2" Then
            sql &= " ORDER BY popis"
        Else
            sql &= " ORDER BY plu"
        End If

        ' A custom query replaces the filter and ordering built above. It must return the same
        ' column layout, because rows are read by position.
        If Not (parSql = "") Then
            sql = parSql
        End If
        Dim conn As New OleDbConnection(SqlConnStr)
        Dim cmd As New OleDbCommand(sql, conn)
        Dim ks As Integer = 0
        Dim kr As Integer = 0
        Dim ar As ArrayList
        ar = New ArrayList()
        Try
            conn.Open()
            Try
                Dim reader As OleDbDataReader
                reader = cmd.ExecuteReader
                Do While reader.Read
                    Dim aButt = New tools.MyButton
                    ' Column 0 is the article key. Tag carries it to MyButtClick, which looks the
                    ' article up by it.
                    aButt.Name = "button" & reader.GetInt32(0)
                    aButt.Tag = reader.GetInt32(0)
                    aButt.Text = (reader.GetString(3))
                    ' With "addEAN" or "addPLU" set to "A", columns 1 and 2 are added on new lines
                    ' in square and curly brackets.
                    If Konfigurace.getKonf("addEAN") = "A" Then
                        aButt.Text &= vbCr & "[" & reader.GetValue(1).ToString & "]"
                    End If
                    If Konfigurace.getKonf("addPLU") = "A" Then
                        aButt.Text &= vbCr & "{" & reader.GetValue(2).ToString & "}"
                    End If
                    aButt.TextAlign = ContentAlignment.MiddleCenter
                    ' Column 19 holds the colour as a signed ARGB integer in text. An empty value
                    ' keeps the default colour.
                    If Not reader.GetString(19) = "" Then aButt.BackColor = Color.FromArgb(CType(reader.GetString(19), Integer))
                    aButt.Size = labsize
                    aButt.Location = New Point(iksl, iksy)

                    AddHandler aButt.Click, AddressOf MyButtClick


                    ar.Add(aButt)

                    ' ks counts buttons in the current row and kr counts full rows on the current
                    ' page. With 5 columns and 4 rows, the 20th button wraps the row and closes
                    ' the page, so the 21st starts a new page at (0,0).
                    ks += 1
                    iksl += iksp
                    If ks = iksc Then
                        iksl = 0
                        iksy += iksr
                        kr += 1
                        ks = 0
                    End If
                    If kr = pocetobr Then
                        buttonpages.Add(ar)
                        ar = New ArrayList()
                        iksl = 0
                        iksy = 0
                        kr = 0
                    End If
                Loop
                ' The current page is added unless it is empty after full pages. With no rows this
                ' gives one empty page.
                If ar.Count > 0 Or buttonpages.Count = 0 Then buttonpages.Add(ar)
                reader.Close()
            Catch ex As Exception
                log.WriteLog(ex.Message & vbCr & vbCr & Environment.StackTrace)
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Chyba")
            End Try
            ' The connection is closed after the inner handler, so it is closed even when the
            ' query fails.
            conn.Close()
            conn.Dispose()
        Catch ex As Exception
            log.WriteLog(ex.Message & vbCr & vbCr & Environment.StackTrace)
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Chyba")
        End Try
    End Sub
    ''' <summary>
    ''' Builds buttonpages the same way from the skupiny table, replacing any article pages. Each
    ''' group button gets its id, its name from column 1 and an optional colour from column 2, and
    ''' is handled by MySkupButtClick.
    ''' </summary>
    Private Sub createSkupButtons()
        buttonpages = New ArrayList
        Dim pocetbutt, pocetobr As Integer
        Dim vymaz As Integer = 0

        Dim konec As Integer
        konec = 0

        Dim im As Integer = 0

        Dim sql As String

        Dim labsize As Size
        Dim iksc As Integer
        Dim iksp As Integer
        Dim iksr As Integer
        Dim iksl As Integer
        Dim iksy As Integer = 0
        iksl = 0
        iksp = 80
        iksr = 72
        labsize = New Size(iksp, iksr)
        iksc = CType(Math.Truncate(StatusPanel.Width / iksp), Int32)
        pocetobr = CType(Math.Truncate(StatusPanel.Height / iksr), Int32)
        pocetbutt = iksc * pocetobr
        sql = "SELECT * FROM skupiny"

        Dim conn As New OleDbConnection(SqlConnStr)
        Dim cmd As New OleDbCommand(sql, conn)
        Dim ks As Integer = 0
        Dim kr As Integer = 0
        Dim ar As ArrayList
        ar = New ArrayList()
        Try
            conn.Open()
            Try
                Dim reader As OleDbDataReader
                reader = cmd.ExecuteReader
                Do While reader.Read
                    Dim aButt = New tools.MyButton(reader.GetInt32(0))
                    aButt.Name = "button" & reader.GetInt32(0)
                    aButt.Tag = reader.GetInt32(0)
                    aButt.Text = reader.GetString(1)
                    aButt.TextAlign = ContentAlignment.MiddleCenter
                    ' Unlike the article colour, the group colour column may be null, so it is
                    ' checked before it is read.
                    If Not reader.IsDBNull(2) Then
                        If Not (reader.GetString(2) = "") Then aButt.BackColor = Color.FromArgb(CType(reader.GetString(2), Integer))
                    End If
                    aButt.Size = labsize
                    aButt.Location = New Point(iksl, iksy)

                    AddHandler aButt.Click, AddressOf MySkupButtClick


                    ar.Add(aButt)

                    ks += 1
                    iksl += iksp
                    If ks = iksc Then
                        iksl = 0
                        iksy += iksr
                        kr += 1
                        ks = 0
                    End If
                    If kr = pocetobr Then
                        buttonpages.Add(ar)
                        ar = New ArrayList()
                        iksl = 0
                        iksy = 0
                        kr = 0
                    End If
                Loop
                If ar.Count > 0 Or buttonpages.Count = 0 Then buttonpages.Add(ar)
                reader.Close()
            Catch ex As Exception
                log.WriteLog(ex.Message & vbCr & vbCr & Environment.StackTrace)
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Chyba")
            End Try
            conn.Close()
            conn.Dispose()
        Catch ex As Exception
            log.WriteLog(ex.Message & vbCr & vbCr & Environment.StackTrace)
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Chyba")
        End Try
    End Sub
    ''' <summary>
    '''  nahraje do panelu stranku s buttony.
    ''' </summary>
    ''' <param name="Page">Nazev strany</param>
    Private Sub AddButttonPage(Optional ByVal Page As Integer = 0)
        ' Shows one page of buttonpages in StatusPanel. Page is zero-based while the heading
        ' counts from 1, so page 0 of 3 reads "strana 1 z 3".
        If buttonpages.Count > 0 Then
            Try
                lNadpis.Text = "Sortiment strana " & (Page + 1) & " z " &
                               buttonpages.Count
                ' The panel is disabled and its layout suspended while its controls are swapped,
                ' then refreshed once at the end.
                StatusPanel.Enabled = False
                StatusPanel.Visible = True
                StatusPanel.SuspendLayout()
                ' Clear removes the previous page's buttons without disposing them. They stay in
                ' buttonpages, so pages can be shown again.
                StatusPanel.Controls.Clear()
                ' A page number outside the list raises an exception that is logged and shown.
                ' Every element is a MyButton, as ToArray with that type requires.
                StatusPanel.Controls.AddRange(buttonpages(Page).ToArray(GetType(tools.MyButton)))

                StatusPanel.ResumeLayout(False)
                StatusPanel.Visible = True
                StatusPanel.Enabled = True
                StatusPanel.Refresh()
            Catch ex As Exception
                log.WriteLog(ex.Message & vbCr & vbCr & Environment.StackTrace)
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Chyba")
            End Try

        End If
    End Sub
    ''' <summary>
    ''' Shows one page of buttonSubPages the same way, without changing the heading or the panel's
    ''' visibility.
    ''' </summary>
    Private Sub AddSubButttonPage(Optional ByVal SubPage As Integer = 0)
        If buttonSubPages.Count > 0 Then
            Try

                StatusPanel.Enabled = False
                StatusPanel.SuspendLayout()
                StatusPanel.Controls.Clear()

                StatusPanel.Controls.AddRange(buttonSubPages(SubPage).ToArray(GetType(tools.MyButton)))
                StatusPanel.ResumeLayout(False)
                StatusPanel.Enabled = True
                StatusPanel.Refresh()

            Catch ex As Exception
                log.WriteLog(ex.Message & vbCr & vbCr & Environment.StackTrace)
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Chyba")
            End Try

        End If
    End Sub
    ''' <summary>
    ''' Loads the clicked article by the id in the button's Tag and turns its row into a new stitek
    ''' record held by aStitky. It also fills the batch, date, tare and name fields on the form and
    ''' records the id in _goodsId.
    ''' </summary>
    Private Sub MyButtClick(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim sql As String
        sql = "SELECT * FROM artikly where id=?"
        Dim conn As New OleDbConnection(SqlConnStr)
        Dim cmd As New OleDbCommand(sql, conn)
        ' The key goes in as a parameter rather than being joined into the SQL text. Tag is read
        ' late-bound from the sender.
        cmd.Parameters.AddWithValue("@id", sender.tag)
        Try
            conn.Open()
            Try
                Dim reader As OleDbDataReader
                reader = cmd.ExecuteReader
                ' The query is by key, so one row is expected; if there are several, the last one
                ' wins.
                Do While reader.Read
                    Dim ian As New stitkyclass.stitek
                    ian.datu = aDatum.Value
                    ian.plu = reader.GetString(1)
                    If Not reader.IsDBNull(2) Then ian.intid = reader.GetString(2)
                    ian.popis = reader.GetString(3)
                    ian.LabelText = reader.GetValue(4).ToString
                    ' A label file path that does not exist is cleared after a notice, so the
                    ' standard label is used.
                    If Not ian.LabelText = "" Then
                        If Not File.Exists(ian.LabelText) Then
                            MsgBox("U artiklu je použit štítek, který neexistuje, bude použit standartní", MsgBoxStyle.Information, "Chyba")
                            ian.LabelText = ""
                        End If
                    End If

                    ian.typs = reader.GetInt32(5)
                    ian.ean = reader.GetValue(6).ToString
                    ian.cena = reader.GetDouble(7)
                    ' Both price fields start from column 7.
                    ian.cenaz = reader.GetDouble(7)
                    ian.mj = reader.GetString(8)
                    ian.koefmj = reader.GetDouble(9)
                    ian.mjz = reader.GetString(10)
                    ian.trvanlivost = reader.GetInt32(11)
                    ' The use-by date is the chosen date plus the shelf-life days in column 11, so
                    ' a value of 5 gives a date five days after the one in aDatum.
                    ian.datspot = aDatum.Value.AddDays(reader.GetInt32(11))
                    ian.slozeni = reader.GetValue(12).ToString
                    ian.poznamka1 = reader.GetValue(13).ToString
                    ian.poznamka2 = reader.GetValue(14).ToString
                    ian.poznamka3 = reader.GetValue(15).ToString
                    aSarze.Text = reader.GetValue(21).ToString
                    ' The batch box stays editable unless column 22 holds "1". The record takes
                    ' the batch from the box's text.
                    aSarze.Enabled = Not reader.GetValue(22).ToString.Equals("1")
                    ian.sarze = aSarze.Text
                    aNarozeno.Text = reader.GetValue(23).ToString
                    Fattened.Text = reader.GetValue(24).ToString
                    aPorazeno.Text = reader.GetValue(25).ToString
                    ' Tare is only replaced when column 26 is not null; otherwise the previous
                    ' value stays.
                    If Not reader.IsDBNull(26) Then If IsNumeric(reader.GetDouble(26)) Then Tare.Text = reader.GetDouble(26).ToString
                    ian.tiskarna = reader.GetValue(27).ToString
                    ' Company name, address and registration details come from the configuration,
                    ' not from the article.
                    ian.firma = Konfigurace.getKonf("firma")
                    ian.adresa = Konfigurace.getKonf("adresa")
                    ian.ico = Konfigurace.getKonf("mICO")
                    ian.dic = Konfigurace.getKonf("mDIC")
                    ian.zapsano = Konfigurace.getKonf("mRegis")
                    aStitky = New stitkyclass(ian)
                    PolozkaName.Text = aStitky.GetAStitek.popis
                    _goodsId = reader.GetInt32(0)
                Loop
                reader.Close()
            Catch ex As Exception
                log.WriteLog(ex.Message & vbCr & vbCr & Environment.StackTrace)
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Chyba")
            End Try
            conn.Close()
            conn.Dispose()
        Catch ex As Exception
            log.WriteLog(ex.Message & vbCr & vbCr & Environment.StackTrace)
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Chyba")
        End Try
    End Sub
End Class
