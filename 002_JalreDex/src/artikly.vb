' Edits one row of the artikly table in a dialog form, either loading an existing article by id or
' starting a blank one. The constructor picks the mode and fills the controls through FillForm,
' which in turn calls FillSkups and KodyZeme. Load then adds unit autocomplete lists and the
' printer list, using the selPRN value that FillForm left behind. bsave_Click validates the
' inputs, builds an INSERT or UPDATE with positional OleDb parameters, runs it in a transaction
' and ends the dialog with OK on success. Entering a text box makes it the target for the
' on-screen keyboard form kb.
Imports System.Data.OleDb

Public Class artikly
    ''' <summary>
    ''' Groups in the same order as the skupina combo items, each an ArrayList of the id followed by
    ''' columns 1 and 2 as strings. This lets a combo index pick the group row directly. FillSkups
    ''' rebuilds it.
    ''' </summary>
    Dim skupArr As New ArrayList
    ''' <summary>
    ''' True until the constructor gets a positive id; bsave_Click chooses INSERT or UPDATE by it.
    ''' </summary>
    Dim isNew As Boolean = True
    ''' <summary>
    ''' Id of the edited row, used in FillForm's SELECT and in the UPDATE's where clause; stays -1
    ''' for a new article.
    ''' </summary>
    Dim pID As Integer = -1

    ' Textová proměnná obsahující odkaz k textovému boxu, na kterém je naposledy nastaven focus
    Public Shared selectedTB As TextBox

    ' Instance obslužného formuláře pro klávesnici
    Private kb As New klavesnice(Me)
    ''' <summary>
    ''' Printer name read from column 27 by FillForm. Load, which runs after the constructor, passes
    ''' it to fillPrinter so the saved printer is preselected.
    ''' </summary>
    Dim selPRN As String = ""

    ''' <summary>
    ''' A positive id switches to edit mode and loads the row, which also fills the groups. Zero or
    ''' a negative id leaves a new article and loads the groups with ids 0, so the first group is
    ''' selected unless one has id 0. Either way plu is the initial keyboard target.
    ''' </summary>
    Public Sub New(ByVal idArtiklu As Integer)
        InitializeComponent()
        If IsNumeric(idArtiklu) Then
            If idArtiklu > 0 Then
                isNew = False
                pID = idArtiklu
                FillForm()
            End If
        End If
        If idArtiklu <= 0 Then
            FillSkups(0)
        End If
        selectedTB = plu
        kb.defTextBox = plu
    End Sub

    Private Sub FillForm()
        ' Columns below are read by ordinal, so the column order of artikly must match these
        ' indexes; column 0 (the id) is not read back.
        Const sel As String = "SELECT * FROM artikly where id="
        Dim sqlsel As String = sel & pID

        Dim sqlconn As New OleDbConnection(database.SqlConnStr)
        Dim sqlcmd As New OleDbCommand(sqlsel, sqlconn)
        Try
            sqlconn.Open()
            Try
                Dim sqlreader As OleDbDataReader = sqlcmd.ExecuteReader

                ' If no row matches, FillSkups is never called, skupina stays empty and Load then
                ' aborts the form.
                While sqlreader.Read
                    plu.Text = sqlreader.GetString(1)
                    If Not sqlreader.IsDBNull(2) Then
                        intcislo.Text = sqlreader.GetString(2)
                    End If
                    popis.Text = sqlreader.GetString(3)
                    stitek.Text = sqlreader.GetValue(4).ToString
                    ' The stored prefix type is the combo index itself, matching eanpref, which is
                    ' written from SelectedIndex on save.
                    typean.SelectedIndex = sqlreader.GetInt32(5)
                    ean.Text = sqlreader.GetValue(6).ToString
                    cena.Text = sqlreader.GetDouble(7)
                    mj.Text = sqlreader.GetString(8)
                    koef.Text = sqlreader.GetDouble(9)
                    zmj.Text = sqlreader.GetString(10)
                    trvanl.Text = sqlreader.GetInt32(11)
                    slozeni.Text = sqlreader.GetString(12)
                    poznamka1.Text = sqlreader.GetValue(13).ToString
                    poznamka2.Text = sqlreader.GetValue(14).ToString
                    poznamka3.Text = sqlreader.GetValue(15).ToString
                    ' kalib is stored as 1 or 0, the same values bsave_Click writes.
                    kalib.Checked = sqlreader.GetInt32(16) = 1
                    kalibhm.Text = sqlreader.GetDouble(17)
                    vbaleni.Text = sqlreader.GetInt32(18)
                    ebuttcol.Text = sqlreader.GetString(19)
                    ' Colour is kept as the text of an ARGB integer, as written by bcol_Click_1;
                    ' for example opaque red is stored as -65536 and restored with Color.FromArgb.
                    If sqlreader.GetString(19) <> "" Then ' test na barvu
                        bcol.BackColor = Color.FromArgb(CInt(sqlreader.GetString(19)))
                    End If
                    ' Column 20 is the group id; FillSkups selects the matching combo entry.
                    FillSkups(sqlreader.GetInt32(20))
                    sarze.Text = sqlreader.GetValue(21).ToString
                    ' ToString makes the check work whether the column holds 1 as a number or as
                    ' text.
                    sarzepevna.Checked = sqlreader.GetValue(22).ToString() = "1"
                    ' The country fields get their autocomplete list only here, so for a new
                    ' article they have none.
                    KodyZeme(aNarozeno, sqlreader.GetValue(23).ToString)
                    KodyZeme(aVykrmeno, sqlreader.GetValue(24).ToString)
                    KodyZeme(aPorazeno, sqlreader.GetValue(25).ToString)
                    If Not sqlreader.IsDBNull(26) Then
                        aTara.Text = sqlreader.GetDouble(26)
                    End If
                    If Not sqlreader.IsDBNull(27) Then
                        selPRN = sqlreader.GetString(27)
                    End If
                End While
                sqlreader.Close()
            Catch ex As Exception
                log.WriteLog(ex.Message + vbCr + vbCr + Environment.StackTrace)
                MsgBox(ex.Message, vbCritical, "Chyba")
            End Try
            sqlconn.Close()
            sqlconn.Dispose()
        Catch ex As Exception
            log.WriteLog(ex.Message + vbCr + vbCr + Environment.StackTrace)
            MsgBox(ex.Message, vbCritical, "Chyba")
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds skupArr and the skupina items from all groups ordered by ids, selecting the group
    ''' whose id equals ids. With no match sp stays 0 and the first group is chosen. Example: groups
    ''' 3, 5 and 9 with ids 5 give sp 1.
    ''' </summary>
    Private Sub FillSkups(Optional ByRef ids As Integer = 0)
        Dim sArr As New ArrayList
        Const sel As String = "SELECT * FROM skupiny order by ids"
        Dim sqlconn As New OleDbConnection(database.SqlConnStr)
        Dim sqlcmd As New OleDbCommand(sel, sqlconn)
        Dim i As Integer = 0
        Dim sp As Integer = 0
        skupArr = New ArrayList
        Try
            sqlconn.Open()
            Try
                Dim sqlreader As OleDbDataReader = sqlcmd.ExecuteReader
                While sqlreader.Read
                    Dim sdata As New ArrayList
                    sdata.Add(sqlreader.GetInt32(0))
                    If sqlreader.GetInt32(0) = ids Then
                        sp = i
                    End If
                    sdata.Add(sqlreader.GetValue(1).ToString)
                    sdata.Add(sqlreader.GetValue(2).ToString)
                    skupArr.Add(sdata)
                    sArr.Add(sqlreader.GetValue(1).ToString)
                    i += 1
                End While

                skupina.Items.Clear()
                skupina.BeginUpdate()

                Dim s As String() = CType(sArr.ToArray(GetType(String)), String())
                skupina.Items.AddRange(s)
                skupina.EndUpdate()
                ' Setting SelectedIndex on an empty combo would throw, hence the count check; an
                ' empty list is handled later by Load.
                If skupina.Items.Count > 0 Then
                    skupina.SelectedIndex = sp
                End If

                sqlreader.Close()
            Catch ex As Exception
                log.WriteLog(ex.Message + vbCr + vbCr + Environment.StackTrace)
                MsgBox(ex.Message, vbCritical, "Chyba")
            End Try
            sqlconn.Close()
            sqlconn.Dispose()
        Catch ex As Exception
            log.WriteLog(ex.Message + vbCr + vbCr + Environment.StackTrace)
            MsgBox(ex.Message, vbCritical, "Chyba")
        End Try
    End Sub

    Private Sub artikly_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Without groups there is nothing valid to save, since bsave_Click indexes skupArr by the
        ' combo selection. The form therefore returns Abort before any lookups run.
        If skupina.Items.Count = 0 Then
            MsgBox("Nadefinujte prosím nějaké skupiny", MsgBoxStyle.Critical, "Chyba")
            DialogResult = Windows.Forms.DialogResult.Abort
            Exit Sub
        End If
        Dim m As New List(Of String)
        Dim autoc As New AutoCompleteStringCollection
        Dim sql As String
        ' Distinct existing units become suggestions for mj, so users reuse the spellings already
        ' in the table.
        sql = "SELECT mj FROM artikly group by mj order by mj"
        Dim sqlconn As New OleDbConnection(database.SqlConnStr)
        Dim sqlcmd As New OleDbCommand(sql, sqlconn)
        Try
            sqlconn.Open()
            Try
                Dim sqlreader As OleDbDataReader = sqlcmd.ExecuteReader
                While sqlreader.Read
                    m.Add(sqlreader.GetString(0))
                End While

                autoc.AddRange(m.ToArray)
                sqlreader.Close()
            Catch ex As Exception
                log.WriteLog(ex.Message + vbCr + vbCr + Environment.StackTrace)
                MsgBox(ex.Message, vbCritical, "Chyba")
            End Try
            sqlconn.Close()
            sqlconn.Dispose()
            ' These assignments sit in the outer Try, so after a read error caught inside, mj
            ' still gets whatever values were collected.
            mj.AutoCompleteCustomSource = autoc
            mj.AutoCompleteMode = AutoCompleteMode.SuggestAppend
            mj.AutoCompleteSource = AutoCompleteSource.CustomSource
        Catch ex As Exception
            log.WriteLog(ex.Message + vbCr + vbCr + Environment.StackTrace)
            MsgBox(ex.Message, vbCritical, "Chyba")
        End Try


        Dim m2 As New List(Of String)
        Dim autoc2 As New AutoCompleteStringCollection
        sql = "SELECT mjz FROM artikly group by mjz  order by mjz "
        sqlconn = New OleDbConnection(database.SqlConnStr)
        sqlcmd = New OleDbCommand(sql, sqlconn)
        Try
            sqlconn.Open()
            Try
                Dim sqlreader As OleDbDataReader = sqlcmd.ExecuteReader
                While sqlreader.Read
                    m2.Add(sqlreader.GetString(0))
                End While

                autoc2.AddRange(m2.ToArray)
                sqlreader.Close()
            Catch ex As Exception
                log.WriteLog(ex.Message + vbCr + vbCr + Environment.StackTrace)
                MsgBox(ex.Message, vbCritical, "Chyba")
            End Try
            sqlconn.Close()
            sqlconn.Dispose()
            zmj.AutoCompleteCustomSource = autoc2
            zmj.AutoCompleteMode = AutoCompleteMode.SuggestAppend
            zmj.AutoCompleteSource = AutoCompleteSource.CustomSource
        Catch ex As Exception
            log.WriteLog(ex.Message + vbCr + vbCr + Environment.StackTrace)
            MsgBox(ex.Message, vbCritical, "Chyba")
        End Try
        ' Runs last so that selPRN, set by FillForm during construction, is available.
        fillPrinter(myPrinter, selPRN)
    End Sub

    ''' <summary>
    ''' Item 0 is the default-printer placeholder, so installed printers start at index 1 and ip is
    ''' shifted by one. No match leaves ip at -1 and selects the placeholder. Example: printers A, B
    ''' and C with prName B give ip 1 and SelectedIndex 2.
    ''' </summary>
    Private Sub fillPrinter(ByVal field As ComboBox, Optional ByVal prName As String = "")
        field.Items.Clear()
        Dim i As Integer = 0
        Dim ip = -1
        field.Items.Add("-Implicitní-")
        For Each prn As Object In System.Drawing.Printing.PrinterSettings.InstalledPrinters
            field.Items.Add(prn)
            If prName = prn Then
                ip = i
            End If
            i += 1
        Next
        field.SelectedIndex = ip + 1
    End Sub

    ' Nastavení barvy
    Private Sub bcol_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim ofd As New ColorDialog
        ofd.FullOpen = True
        If ofd.ShowDialog = Windows.Forms.DialogResult.OK Then
            sender.backcolor = ofd.Color
            ebuttcol.Text = ofd.Color.ToArgb
        End If
    End Sub

    ''' <summary>
    ''' Stores the chosen colour as ARGB integer text in ebuttcol, which is what gets saved as barva
    ''' and parsed back in FillForm.
    ''' </summary>
    Private Sub bcol_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles bcol.Click
        Dim ofd As New ColorDialog
        ofd.FullOpen = True
        If ofd.ShowDialog = Windows.Forms.DialogResult.OK Then
            sender.backcolor = ofd.Color
            ebuttcol.Text = ofd.Color.ToArgb
        End If
    End Sub

    ' Nastavení šablony
    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Only the chosen file path is kept in stitek; the file itself is not read here.
        Dim op As New OpenFileDialog
        op.Filter = "Sestavy (*.frx)|*.frx|Všechny soubory (*.*)|*.*"
        op.RestoreDirectory = True
        If op.ShowDialog = Windows.Forms.DialogResult.OK Then
            stitek.Text = op.FileName
        End If
    End Sub

    ' Smazání šablony
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' An empty stitek is saved as an empty string.
        stitek.Text = ""
    End Sub

    Private Sub typean_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If typean.SelectedIndex = 0 Then
            ean.ReadOnly = False
        Else
            ean.ReadOnly = True
        End If
    End Sub

    Private Sub koef_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Char.IsDigit(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False And e.KeyChar <> "." Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Char.IsDigit(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False And e.KeyChar <> "." Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Also fires when FillForm sets kalib.Checked, so a loaded record gets the matching read-only
    ''' state.
    ''' </summary>
    Private Sub kalib_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles kalib.CheckedChanged
        If kalib.Checked = True Then
            kalibhm.ReadOnly = False
        Else
            kalibhm.ReadOnly = True
        End If
    End Sub

    ''' <summary>
    ''' Digits, control keys such as Backspace, and '.' pass. A typed comma is blocked, and one that
    ''' gets in another way becomes '.' on save.
    ''' </summary>
    Private Sub kalibhm_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles kalibhm.KeyPress
        If Char.IsDigit(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False And e.KeyChar <> "." Then
            e.Handled = True
        End If
    End Sub

    Private Sub plu_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Char.IsDigit(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False Then
            e.Handled = True
        End If
        If plu.Text.Length >= 4 Then
            MsgBox("PLU může mít jen 4 znaky", MsgBoxStyle.Critical, "Chyba")
            e.Handled = True
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Returns Cancel without writing anything.
        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Checks required fields in the order plu, popis, then ean (only when typean is at index 0),
    ''' focusing the first empty one. It then builds one statement whose ? markers are filled from
    ''' pars in order.
    ''' </summary>
    Private Sub bsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bsave.Click
        Dim kalibr As Integer = 0

        If plu.Text.Length = 0 Then
            MsgBox("EAN ID musí být vyplněno", MsgBoxStyle.Critical, "Chyba")
            plu.Focus()
            Exit Sub
        ElseIf popis.Text.Length = 0 Then
            MsgBox("Popis musí být vyplněn", MsgBoxStyle.Critical, "Chyba")
            popis.Focus()
            Exit Sub
        ElseIf typean.SelectedIndex = 0 Then
            If ean.Text.Length = 0 Then
                MsgBox("EAN musí být vyplněn", MsgBoxStyle.Critical, "Chyba")
                ean.Focus()
                Exit Sub
            End If
        End If
        If kalib.Checked = True Then
            kalibr = 1
        End If
        ' The combo index addresses skupArr directly because FillSkups filled both in the same
        ' order; element 0 is the group id.
        Dim sk = skupArr(skupina.SelectedIndex)
        Dim printer As String = ""
        ' Index 0 is the placeholder and is saved as an empty string, which fillPrinter maps back
        ' to index 0 on load.
        If myPrinter.SelectedIndex > 0 Then
            printer = myPrinter.SelectedItem.ToString()
        End If
        Dim sql As String = ""
        ' OleDb binds ? markers by position, not by name, so each pars.Add must come in the same
        ' order as its ?. Values inlined with & take no slot.
        Dim pars As New List(Of Object)
        If isNew Then
            sql = "insert into artikly (plu, intid, popis, stitek, eanpref, ean, cena, mj, koefmj, mjz, trvanlivost, slozeni, poznamka1, poznamka2, poznamka3, kalib, kalibhm, vbaleni, barva, ids, sarze, sarzepevna, narozeno, porazeno, vykrmeno, atara, tiskarna) values ("
            sql += "?, " : pars.Add(plu.Text)
            sql += "?, " : pars.Add(intcislo.Text)
            sql += "?, " : pars.Add(popis.Text)
            sql += "?, " : pars.Add(stitek.Text)
            ' eanpref, kalib, ids and sarzepevna are written as literals from integers or fixed
            ' strings, so they need no parameter.
            sql += "" & typean.SelectedIndex & ", "
            sql += "?, " : pars.Add(ean.Text)
            ' Numbers go as on update: Val reads "12,5" as 12.5, and an empty box gives 0.
            sql += "?, " : pars.Add(Val(cena.Text.Replace(",", ".")))
            sql += "?, " : pars.Add(mj.Text)
            sql += "?, " : pars.Add(Val(koef.Text.Replace(",", ".")))
            sql += "?, " : pars.Add(zmj.Text)
            sql += "?, " : pars.Add(trvanl.Text)
            sql += "?, " : pars.Add(slozeni.Text)
            sql += "?, " : pars.Add(poznamka1.Text)
            sql += "?, " : pars.Add(poznamka2.Text)
            sql += "?, " : pars.Add(poznamka3.Text)
            sql += "" & kalibr & ", "
            ' kalibhm goes as text with ',' changed to '.', unlike cena and koef, which are
            ' converted with Val.
            sql += "?, " : pars.Add(kalibhm.Text.Replace(",", "."))
            sql += "?, " : pars.Add(vbaleni.Text)
            sql += "?, " : pars.Add(ebuttcol.Text)
            sql += "" & sk(0) & ", "
            sql += "?, " : pars.Add(sarze.Text)
            sql += "" & IIf(sarzepevna.Checked, "1", "0") & ", "
            sql += "?, " : pars.Add(aNarozeno.Text)
            sql += "?, " : pars.Add(aPorazeno.Text)
            sql += "?, " : pars.Add(aVykrmeno.Text)
            sql += "?, " : pars.Add(Val(aTara.Text.Replace(",", ".")))
            ' The last value has no trailing comma before the closing parenthesis.
            sql += "? " : pars.Add(printer)

            sql += ")"
        Else
            sql = "update artikly set "
            sql += "plu=?, " : pars.Add(plu.Text)
            sql += "intid=?, " : pars.Add(intcislo.Text)
            sql += "popis=?, " : pars.Add(popis.Text)
            sql += "stitek=?, " : pars.Add(stitek.Text)
            sql += "eanpref=" & typean.SelectedIndex & ", "
            sql += "ean=?, " : pars.Add(ean.Text)
            sql += "cena=?, " : pars.Add(Val(cena.Text.Replace(",", ".")))
            sql += "mj=?, " : pars.Add(mj.Text)
            sql += "koefmj=?, " : pars.Add(Val(koef.Text.Replace(",", ".")))
            sql += "mjz=?, " : pars.Add(zmj.Text)
            sql += "trvanlivost=?, " : pars.Add(trvanl.Text)
            sql += "slozeni=?, " : pars.Add(slozeni.Text)
            sql += "poznamka1=?, " : pars.Add(poznamka1.Text)
            sql += "poznamka2=?, " : pars.Add(poznamka2.Text)
            sql += "poznamka3=?, " : pars.Add(poznamka3.Text)
            sql += "kalib=" & kalibr & ", "
            sql += "kalibhm=?, " : pars.Add(kalibhm.Text.Replace(",", "."))
            sql += "vbaleni=?, " : pars.Add(vbaleni.Text)
            sql += "barva=?, " : pars.Add(ebuttcol.Text)
            sql += "sarze=?, " : pars.Add(sarze.Text)
            sql += "sarzepevna=" & IIf(sarzepevna.Checked, "1", "0") & ", "
            sql += "narozeno=?, " : pars.Add(aNarozeno.Text)
            sql += "vykrmeno=?, " : pars.Add(aVykrmeno.Text)
            sql += "porazeno=?, " : pars.Add(aPorazeno.Text)
            sql += "ids=" & sk(0) & ", "
            sql += "atara=?, " : pars.Add(Val(aTara.Text.Replace(",", ".")))
            sql += "tiskarna=? " : pars.Add(printer)
            ' pID limits the update to the loaded row.
            sql += " where id=" & pID & ""

        End If

        Dim sqlconn As New OleDbConnection(database.SqlConnStr)
        Try
            Dim aff As Integer
            sqlconn.Open()
            ' A single statement runs inside the transaction, and Commit makes it durable before
            ' the form returns OK.
            Dim trans As OleDbTransaction = sqlconn.BeginTransaction(IsolationLevel.ReadCommitted)
            Dim sqlcmd As New OleDbCommand(sql, sqlconn, trans)
            For Each p As Object In pars
                sqlcmd.Parameters.AddWithValue("?", p)
            Next
            aff = sqlcmd.ExecuteNonQuery
            trans.Commit()
            sqlconn.Close()
            sqlconn.Dispose()
            trans.Dispose()
        Catch ex As Exception
            log.WriteLog(ex.Message + vbCr + vbCr + Environment.StackTrace)
            MsgBox(ex.Message, vbCritical, "Chyba")
            ' Closing the connection rolls back the transaction; the dialog stays open.
            sqlconn.Dispose()
            Exit Sub
        End Try

        ' Reached only after a successful commit; it ends the dialog with OK.
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub cena_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Char.IsDigit(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False And e.KeyChar <> "." Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Keeps the last-entered box as the target for both the shared selectedTB and the keyboard
    ''' form, so the keyboard opened by Button2 types into it. A sender that is not a TextBox is
    ''' only logged.
    ''' </summary>
    Private Sub boxEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles trvanl.Enter, plu.Enter, popis.Enter, intcislo.Enter _
    , ean.Enter, cena.Enter, mj.Enter, zmj.Enter, slozeni.Enter, poznamka1.Enter, poznamka2.Enter, poznamka3.Enter, koef.Enter, sarze.Enter, aVykrmeno.Enter, aPorazeno.Enter, aNarozeno.Enter
        Try
            selectedTB = CType(sender, TextBox)
            kb.defTextBox = CType(sender, TextBox)
        Catch ex As Exception
            log.WriteLog(ex.Message + vbCr + vbCr + Environment.StackTrace)
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' kb is created once per form, so repeated clicks show the same keyboard instance.
        kb.Show()
    End Sub

    ''' <summary>
    ''' When the kodyZeme setting is non-empty, its comma-separated values become autocomplete
    ''' suggestions for cil. Only the whole setting is trimmed, so "CZ, SK" gives "CZ" and " SK".
    ''' The text is set either way.
    ''' </summary>
    Private Sub KodyZeme(ByRef cil As TextBox, Optional ByVal hodn As String = "")
        If Konfigurace.getKonf("kodyZeme").Trim.Length > 0 Then
            Dim vcodes As Array = Konfigurace.getKonf("kodyZeme").Trim.Split(",")
            cil.AutoCompleteMode = AutoCompleteMode.SuggestAppend
            cil.AutoCompleteSource = AutoCompleteSource.CustomSource
            Dim m As New List(Of String)
            Dim autoc As New AutoCompleteStringCollection
            For Each v As String In vcodes
                m.Add(v)
            Next

            autoc.AddRange(m.ToArray)
            cil.AutoCompleteCustomSource = autoc
        End If
        cil.Text = hodn
    End Sub

    ''' <summary>
    ''' Same filter as for kalibhm; aTara is converted with Val on save.
    ''' </summary>
    Private Sub aTara_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles aTara.KeyPress
        If Char.IsDigit(e.KeyChar) = False And Char.IsControl(e.KeyChar) = False And e.KeyChar <> "." Then
            e.Handled = True
        End If
    End Sub

End Class
