' A Windows Forms price-list window that lists articles from the `artikly` table, joined to their
' group names from `skupiny`. The list can be searched, sorted by clicking column headers, and
' edited through the `artikly` dialog. LoadData is the single refresh path: the form's Load event
' calls it, and so do the search, add, edit and delete actions after they change the filter or the
' data. With the selection flag set, a double-click records the chosen article id and closes the
' window with OK instead of opening the editor.
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D
Public Class cenik
    ''' <summary>
    ''' Lists the columns of the `cenik` table in the same order as StruCenik, so a reader over this
    ''' query can be indexed by that enum.
    ''' </summary>
    Public Shared fullSelectSQL As String = "SELECT `id`, `popis`,  `plu`,  `cenaNak`,  `cenaProd`,  `cenaProd1`,  `cenaProd2`,  `cenaProd3`,  `dphNak`,  `dphProd`,  `pozn`,  `idmj`,  `buttcol`,  `sloz`,  `tpozn1`,  `tpozn2`,  `norm`,  `nvaha`,  `tolerh`,  `tolerp`,  `atara`,  `barcode`,  `eandef`,  `autobarcode`,  `barcodetype`,  `trvanlivost`,  `defsarze`,  `qrtext` FROM `cenik`"

    Public Shared fullRowsList As String = "`id`, `popis`,  `plu`,  `cenaNak`,  `cenaProd`,  `cenaProd1`,  `cenaProd2`,  `cenaProd3`,  `dphNak`,  `dphProd`,  `pozn`,  `idmj`,  `buttcol`,  `sloz`,  `tpozn1`,  `tpozn2`,  `norm`,  `nvaha`,  `tolerh`,  `tolerp`,  `atara`,  `barcode`,  `eandef`,  `autobarcode`,  `barcodetype`,  `trvanlivost`,  `defsarze`,  `qrtext` "
    ''' <summary>
    ''' Six masks; the last entry is an empty string.
    ''' </summary>
    Public Shared sarzeMaska As String() = {"NNNNNNNNNN", "YYYYDDMMHHMM", "YYYYDDMMHHMMNNNNN", "PPPPPPPYYYYDDMMHHMM", "PPPPPPPNNNNNNNNNN", ""}

    Public Enum BarCodes
        UPCA
        UPCE
        UPC2DigitExt
        UPC5DigitExt
        EAN13
        JAN13
        EAN8
        ITF14
        Interleaved2of5
        Standard2of5
        Codabar
        PostNet
        BooklandISBN
        Code11
        Code39
        Code39Extended
        Code93
        Code128
        Code128A
        Code128B
        Code128C
        LOGMARS
        MSI
        Telepen = 22
        FIM = 23
    End Enum

    Public Enum sarze
        porcislo
        datumcas
        datumcasporadi
        pludatumcasporadi
        pludatumcas
        pluporadi
        vlastni
    End Enum

    ''' <summary>
    ''' True when the form was opened to pick an article; this changes what a double-click on the
    ''' list does.
    ''' </summary>
    Private isSelection As Boolean = False
    ''' <summary>
    ''' Id picked by double-click in selection mode; it stays -1 if nothing was selected.
    ''' </summary>
    Private selID As Integer = -1
    ''' <summary>
    ''' Current search text; an empty string means LoadData adds no WHERE clause.
    ''' </summary>
    Private filter As String = ""

    ''' <summary>
    ''' Ordinals run from id = 0 to qrtext = 27, matching the column order of fullSelectSQL and
    ''' fullRowsList.
    ''' </summary>
    Public Enum StruCenik As Integer
        id
        popis
        plu
        cenaNak
        cenaProd
        cenaProd1
        cenaProd2
        cenaProd3
        dphNak
        dphProd
        pozn
        idmj
        buttcol
        sloz
        tpozn1
        tpozn2
        norm
        nvaha
        tolerh
        tolerp
        atara
        barcode
        eandef
        autobarcode
        barcodetype
        trvanlivost
        defsarze
        qrtext
    End Enum

    Public Sub New(Optional ByVal selecting As Boolean = False)
        MyBase.New()
        InitializeComponent()
        ' Set after InitializeComponent and read only when the list is double-clicked.
        Me.isSelection = selecting
    End Sub

    ''' <summary>
    ''' Index of the last clicked column; -1 means no column has been chosen yet, so the first click
    ''' on any column sorts it ascending.
    ''' </summary>
    Private sortColumn As Integer = -1

    Private Sub listView1_ColumnClick(ByVal sender As Object, ByVal e As ColumnClickEventArgs)
        ' Clicking a new column sorts it ascending, and clicking the same column again flips the
        ' order; for example, two clicks on column 2 give ascending, then descending.
        If e.Column <> Me.sortColumn Then
            ' Set the sort column to the new one.
            Me.sortColumn = e.Column
            ' Set the sort order to ascending by default.
            ListView1.Sorting = System.Windows.Forms.SortOrder.Ascending
        Else
            ' Determine what the last sort order was and change it.
            If ListView1.Sorting = SortOrder.Ascending Then
                ListView1.Sorting = System.Windows.Forms.SortOrder.Descending
            Else
                ListView1.Sorting = System.Windows.Forms.SortOrder.Ascending
            End If
        End If

        ' Call the sort method to manually sort.
        ListView1.Sort()
        ' Set the ListViewItemSorter property to a new ListViewItemComparer
        ' object. Setting this property immediately sorts the 
        ' ListView using the ListViewItemComparer object.
        ListView1.ListViewItemSorter = New ListViewItemComparer(e.Column, ListView1.Sorting)
    End Sub


    Private Sub cenik_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.LoadData()
    End Sub

    Private Sub LoadData()
        Dim liste As New ArrayList

        ' The IIF turns a null intid into a single space, so the GetString(2) call below still
        ' gets a string. The group name comes from a LEFT JOIN and can be null, which is why it is
        ' read with GetValue().ToString().
        Dim sSQL As String = "SELECT artikly.id, artikly.plu, iif(isnull(artikly.intid),"" "", artikly.intid) as intid, artikly.popis, skupiny.popis as skupina, artikly.cena, artikly.mj FROM artikly LEFT JOIN  skupiny ON artikly.ids=skupiny.ids "
        ' The search text is looked for in the PLU, internal number and description.
        If filter.Length > 0 Then sSQL += " WHERE artikly.plu&artikly.intid&artikly.popis LIKE ?"

        ' The "SortOrder" setting picks the ORDER BY: "1" sorts by internal number, "2" by
        ' description, and any other value by PLU.
        If Konfigurace.getKonf("SortOrder") = "1" Then
            sSQL += " ORDER BY intid"
        ElseIf Konfigurace.getKonf("SortOrder") = "2" Then
            sSQL += " ORDER BY popis"
        Else
            sSQL += " ORDER BY plu"
        End If

        Dim dbConnection As New System.Data.OleDb.OleDbConnection(database.SqlConnStr)
        Dim dbCommand As New System.Data.OleDb.OleDbCommand(sSQL, dbConnection)
        ' The wildcards on both sides make the search a substring match anywhere in the joined
        ' text.
        If filter.Length > 0 Then dbCommand.Parameters.AddWithValue("@filter", "%" + filter + "%")
        Try
            dbConnection.Open()
            Try
                Dim sqlR As System.Data.OleDb.OleDbDataReader
                sqlR = dbCommand.ExecuteReader

                While sqlR.Read
                    ' Subitem 0 holds the article id as text; the edit, select and delete handlers
                    ' parse it back from this column.
                    liste.Add(New ListViewItem(New String() {sqlR.GetValue(0).ToString(), sqlR.GetString(1), sqlR.GetString(2), sqlR.GetString(3), sqlR.GetValue(4).ToString(), sqlR.GetValue(5).ToString(), sqlR.GetString(6)}))
                End While
                ListView1.Items.Clear()
                ' All rows are read into a list before the control is touched, so the items are
                ' added in one AddRange between BeginUpdate and EndUpdate.
                ListView1.BeginUpdate()

                Dim itemArray As ListViewItem() = DirectCast(liste.ToArray(GetType(ListViewItem)), ListViewItem())
                ListView1.Items.AddRange(itemArray)
                ListView1.EndUpdate()

                sqlR.Close()
            Catch ex As System.Exception
                ' Errors while reading are logged and shown here, and the connection is still
                ' closed below. The outer handler covers failures to open the connection.
                log.WriteLog(ex.Message + vbCr + vbCr + Environment.StackTrace)
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Chyba")
            End Try

            dbConnection.Close()
            dbConnection.Dispose()
        Catch ex As System.Exception
            log.WriteLog(ex.Message + vbCr + vbCr + Environment.StackTrace)
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Chyba")
        End Try

        ' LoadData runs many times, so the handler is removed before it is added. This keeps
        ' exactly one subscription; two would flip the sort order twice per click and cancel out.
        RemoveHandler ListView1.ColumnClick, New ColumnClickEventHandler(AddressOf Me.listView1_ColumnClick)
        AddHandler ListView1.ColumnClick, New ColumnClickEventHandler(AddressOf Me.listView1_ColumnClick)
    End Sub

    Private Sub cenik_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' The alpha values 80 and 40 make both gradient colours partly transparent over the form
        ' background.
        Dim color1 As Color = Color.FromArgb(80, Color.Teal)
        Dim color2 As Color = Color.FromArgb(40, Color.PowderBlue)
        Dim b As LinearGradientBrush = New LinearGradientBrush(Me.ClientRectangle, color1, color2, LinearGradientMode.BackwardDiagonal)
        e.Graphics.FillRectangle(b, Me.ClientRectangle)
        b.Dispose()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' An id of 0 is passed when a new article is created; the list is reloaded once the dialog
        ' closes.
        Dim m As New artikly(0)
        m.ShowDialog()
        m.Dispose()
        Me.LoadData()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If ListView1.SelectedItems.Count > 0 Then
            ' The selected row's id text is converted to Int32 and used to open the editor for
            ' that article.
            Dim sid As String = ListView1.Items.Item(ListView1.SelectedItems.Item(0).Index).SubItems(0).Text
            Dim s As New artikly(CType(sid, Int32))
            s.ShowDialog()
            s.Dispose()
            Me.LoadData()
        End If
    End Sub

    Private Sub ListView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.DoubleClick
        If Me.isSelection = True Then
            If ListView1.SelectedItems.Count > 0 Then
                Dim sid As String = ListView1.Items.Item(ListView1.SelectedItems.Item(0).Index).SubItems(0).Text
                Me.selID = CType(sid, Int32)
            End If
            ' In selection mode, OK is set even when no row is selected, and in that case selID is
            ' left unchanged.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Else
            If ListView1.SelectedItems.Count > 0 Then
                Dim sid As String = ListView1.Items.Item(ListView1.SelectedItems.Item(0).Index).SubItems(0).Text
                Dim s As New artikly(CType(sid, Int32))
                s.ShowDialog()
                s.Dispose()
                Me.LoadData()
            End If
        End If
    End Sub

    Private Sub sButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles sButton.Click
        ' An empty search box clears the filter, so the full list is reloaded.
        If Me.seachBox.Text.Length = 0 Then
            Me.filter = ""
            LoadData()
        Else
            Me.filter = Me.seachBox.Text
            LoadData()
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If ListView1.SelectedItems.Count > 0 Then
            ' Answering No exits before anything is deleted.
            If MsgBox("Opravdu chcete položku smazat?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Smazat").Equals(MsgBoxResult.No) = True Then
                Exit Sub
            End If
            Dim sid As String = ListView1.Items.Item(ListView1.SelectedItems.Item(0).Index).SubItems(0).Text

            'DeleteTask
            Dim sSQL As String = "delete from artikly where id=?"
            Dim dbConnection As System.Data.OleDb.OleDbConnection = New System.Data.OleDb.OleDbConnection(database.SqlConnStr)
            Dim dbCommand As System.Data.OleDb.OleDbCommand = New System.Data.OleDb.OleDbCommand(sSQL, dbConnection)
            ' The id is bound as the parameter for the single ? placeholder.
            dbCommand.Parameters.AddWithValue("@id", sid)
            Try
                dbConnection.Open()
                dbCommand.ExecuteNonQuery()
                dbConnection.Close()
                dbConnection.Dispose()
            Catch ex As System.Exception
                log.WriteLog(ex.Message + vbCr + vbCr + Environment.StackTrace)
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Chyba")
                dbConnection.Dispose()
            End Try
            ' The list is reloaded whether or not the delete succeeded.
            LoadData()
        End If
    End Sub

End Class
