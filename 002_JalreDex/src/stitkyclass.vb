' Wraps one label record, the stitek structure, filled either from a ready structure or field by
' field, and writes it to the stitky table. SaveToDB inserts the record and reads back its
' generated key inside one transaction on a single connection. It then stores that key in the
' record's id and appends it to printID, so printID grows by one for each successful save on the
' same instance. AddParameter turns each field into a positional OleDb parameter, and errors are
' logged and shown to the user instead of being thrown.
Imports System.Data.OleDb
Public Class stitkyclass
    Private AStitek As stitek
    Public printID As New ArrayList
    ''' <summary>
    ''' Numbering runs on from datu = 1, so stitek = 2 up to tiskarna = 34, the same order as the
    ''' columns in the insert of SaveToDB, with id as 0.
    ''' </summary>
    Public Enum stitekStruc As Integer
        id = 0
        datu = 1
        stitek
        plu
        eanpref
        ean
        popis
        cena
        cenaz
        mj
        mjz
        koefmj
        trvanlivost
        datspot
        hmot
        mnoz
        slozeni
        poznamka1
        poznamka2
        poznamka3
        tisteno
        firma
        ico
        dic
        zapsano
        adresa
        typs
        intid
        sarze
        narozeno
        vykrmeno
        porazeno
        alibiid
        alibicrc
        tiskarna
    End Enum
    Public Structure stitek
        Public id As Integer
        Public datu As Date
        ''' <summary>
        ''' Written to the stitek column of the table.
        ''' </summary>
        Public LabelText As String
        Public plu As String
        Public eanpref As Integer
        Public ean As String
        Public popis As String
        Public cena As Double
        Public cenaz As Double
        Public mj As String
        Public mjz As String
        Public koefmj As Double
        Public trvanlivost As Integer
        Public datspot As Date
        Public hmot As Double
        Public mnoz As Double
        Public slozeni, poznamka1, poznamka2, poznamka3 As String
        Public tisteno As Date
        Public firma, ico, dic, zapsano, adresa As String
        Public typs As Integer
        Public intid As String
        Public sarze As String
        Public narozeno, vykrmeno, porazeno As String
        Public alibiid, alibicrc As String
        Public tiskarna As String
    End Structure
    ''' <summary>
    ''' stitek is a structure, so the caller receives a copy and changing it does not alter the held
    ''' record.
    ''' </summary>
    Public ReadOnly Property GetAStitek() As stitek
        Get
            Return AStitek
        End Get
    End Property
    ''' <summary>
    ''' The argument is copied, so later edits to the caller's structure are not seen here.
    ''' </summary>
    Public Sub New(ByVal newStitek As stitek)
        AStitek = newStitek
    End Sub
    ''' <summary>
    ''' id is left at 0 here; SaveToDB sets it after the insert.
    ''' </summary>
    Public Sub New(ByVal datu As Date, _
                   ByVal stitek As String, _
                   ByVal plu As String, _
                   ByVal intid As String, _
                   ByVal eanpref As Integer, _
                   ByVal ean As String, _
                   ByVal popis As String, _
                   ByVal cena As Double, _
                   ByVal cenaz As Double, _
                   ByVal mj As String, _
                   ByVal mjz As String, _
                   ByVal koefmj As Double, _
                   ByVal trvanlivost As Integer, _
                   ByVal datspot As Date, _
                   ByVal hmot As Double, _
                   ByVal mnoz As Double, _
                   ByVal slozeni As String, _
                   ByVal poznamka1 As String, _
                   ByVal poznamka2 As String, _
                   ByVal poznamka3 As String, _
                   ByVal tisteno As Date, _
                   ByVal firma As String, _
                   ByVal ico As String, _
                   ByVal dic As String, _
                   ByVal zapsano As String, _
                   ByVal adresa As String, _
                   ByVal typs As Integer, _
                   ByVal sarze As String, _
                   ByVal narozeno As String, _
                   ByVal vykrmeno As String, _
                   ByVal porazeno As String, _
                   ByVal alibiid As String, _
                   ByVal alibicrc As String, _
                   ByVal tiskarna As String)
        AStitek.datu = datu
        AStitek.LabelText = stitek
        AStitek.plu = plu
        AStitek.intid = intid
        AStitek.eanpref = eanpref
        AStitek.ean = ean
        AStitek.popis = popis
        AStitek.cena = cena
        AStitek.cenaz = cenaz
        AStitek.mj = mj
        AStitek.mjz = mjz
        AStitek.koefmj = koefmj
        AStitek.trvanlivost = trvanlivost
        AStitek.datspot = datspot
        AStitek.hmot = hmot
        AStitek.mnoz = mnoz
        AStitek.slozeni = slozeni
        AStitek.poznamka1 = poznamka1
        AStitek.poznamka2 = poznamka2
        AStitek.poznamka3 = poznamka3
        AStitek.tisteno = tisteno
        AStitek.firma = firma
        AStitek.ico = ico
        AStitek.dic = dic
        AStitek.zapsano = zapsano
        AStitek.adresa = adresa
        AStitek.typs = typs
        AStitek.intid = intid
        AStitek.sarze = sarze
        AStitek.narozeno = narozeno
        AStitek.vykrmeno = vykrmeno
        AStitek.porazeno = porazeno
        AStitek.alibiid = alibiid
        AStitek.alibicrc = alibicrc
        AStitek.tiskarna = tiskarna
    End Sub
    ''' <summary>
    ''' Nothing is replaced by an empty string, so unset text fields are stored as empty text.
    ''' </summary>
    Private Shared Sub AddParameter(ByVal command As OleDbCommand, ByVal value As Object)
        If value Is Nothing Then
            value = ""
        End If
        Dim param As OleDbParameter = command.Parameters.AddWithValue("?", value)
        ' Date values are typed as OleDbType.Date instead of the type AddWithValue infers from a
        ' DateTime.
        If TypeOf value Is Date Then
            param.OleDbType = OleDbType.Date
        End If
    End Sub
    Public Sub SaveToDB(ByVal newStitek As stitek)
        Dim cmdStr As String
        Dim cmdStr2 As String
        Dim CMD As OleDbCommand
        Dim Connect As OleDbConnection
        Dim newID As Object
        Dim Trans As OleDbTransaction

        ' The 34 columns are matched by 34 ? placeholders below; adding a column means adding a
        ' placeholder and an AddParameter call at the same position.
        cmdStr = "insert into stitky (datu, stitek, plu, eanpref, ean, popis, cena, cenaz, mj, mjz, koefmj, trvanlivost, datspot, hmot, mnoz, slozeni, poznamka1, poznamka2, poznamka3, tisteno, firma, ico, dic, zapsano, adresa, typs, intid, sarze, narozeno, vykrmeno, porazeno, alibiID, alibiCRC, tiskarna) VALUES ("
        cmdStr &= "?, "
        cmdStr &= "?, "
        cmdStr &= "?, "
        cmdStr &= "?, "
        cmdStr &= "?, "
        cmdStr &= "?, "
        cmdStr &= "?, "
        cmdStr &= "?, "
        cmdStr &= "?, "
        cmdStr &= "?, "
        cmdStr &= "?, "
        cmdStr &= "?, "
        cmdStr &= "?, "
        cmdStr &= "?, "
        cmdStr &= "?, "
        cmdStr &= "?, "
        cmdStr &= "?, "
        cmdStr &= "?, "
        cmdStr &= "?, "
        cmdStr &= "?, "
        cmdStr &= "?, "
        cmdStr &= "?, "
        cmdStr &= "?, "
        cmdStr &= "?, "
        cmdStr &= "?, "
        cmdStr &= "?, "
        cmdStr &= "?, "
        cmdStr &= "?, "
        cmdStr &= "?, "
        cmdStr &= "?, "
        cmdStr &= "?, "
        cmdStr &= "?, "
        cmdStr &= "?, "
        cmdStr &= "? "
        cmdStr &= ")"
        ' Runs on the same connection and transaction right after the insert, so it returns the
        ' key of the row just inserted.
        cmdStr2 = "Select @@Identity"
        Try
            Connect = New OleDbConnection(JalreDex.database.ConnStr)
            Connect.Open()
            ' The new row is committed only after its key has been read back.
            Trans = Connect.BeginTransaction(IsolationLevel.ReadCommitted)
            CMD = New OleDbCommand(cmdStr, Connect, Trans)
            ' Values are taken from AStitek in column order, since OleDb matches ? placeholders by
            ' position, not by name. .Date drops the time of day from datu and datspot, while
            ' tisteno keeps its full time.
            AddParameter(CMD, AStitek.datu.Date)
            AddParameter(CMD, AStitek.LabelText)
            AddParameter(CMD, AStitek.plu)
            AddParameter(CMD, AStitek.eanpref)
            AddParameter(CMD, AStitek.ean)
            AddParameter(CMD, AStitek.popis)
            AddParameter(CMD, AStitek.cena)
            AddParameter(CMD, AStitek.cenaz)
            AddParameter(CMD, AStitek.mj)
            AddParameter(CMD, AStitek.mjz)
            AddParameter(CMD, AStitek.koefmj)
            AddParameter(CMD, AStitek.trvanlivost)
            AddParameter(CMD, AStitek.datspot.Date)
            AddParameter(CMD, AStitek.hmot)
            AddParameter(CMD, AStitek.mnoz)
            AddParameter(CMD, AStitek.slozeni)
            AddParameter(CMD, AStitek.poznamka1)
            AddParameter(CMD, AStitek.poznamka2)
            AddParameter(CMD, AStitek.poznamka3)
            AddParameter(CMD, AStitek.tisteno)
            AddParameter(CMD, AStitek.firma)
            AddParameter(CMD, AStitek.ico)
            AddParameter(CMD, AStitek.dic)
            AddParameter(CMD, AStitek.zapsano)
            AddParameter(CMD, AStitek.adresa)
            AddParameter(CMD, AStitek.typs)
            AddParameter(CMD, AStitek.intid)
            AddParameter(CMD, AStitek.sarze)
            AddParameter(CMD, AStitek.narozeno)
            AddParameter(CMD, AStitek.vykrmeno)
            AddParameter(CMD, AStitek.porazeno)
            AddParameter(CMD, AStitek.alibiid)
            AddParameter(CMD, AStitek.alibicrc)
            AddParameter(CMD, AStitek.tiskarna)
            Dim affected As Integer
            affected = CMD.ExecuteNonQuery()
            ' The same command is reused for the identity query, which has no placeholders, so the
            ' insert parameters are cleared first.
            CMD.Parameters.Clear()
            CMD.CommandText = cmdStr2
            newID = CMD.ExecuteScalar()
            Trans.Commit()
            Connect.Close()
            Connect.Dispose()
            Trans.Dispose()
            ' newID comes back as Object and is converted to Integer for the record, while printID
            ' keeps the returned object.
            AStitek.id = newID

            printID.Add(newID)
        Catch ex As Exception
            ' On any failure neither id nor printID changes, since both are set only after the
            ' commit.
            log.WriteLog(ex.Message & vbCr & vbCr & ex.StackTrace)
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Chyba")
            ' Closing the connection rolls back the transaction.
            If Connect IsNot Nothing Then Connect.Dispose()
        End Try
    End Sub
End Class
