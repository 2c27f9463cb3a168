' Stores program settings as cid/cval text pairs in the config table and checks the licence when
' an instance is built. getKonf and setKonf each open their own OleDb connection from
' database.ConnStr. They log any failure, show it in a message box and report it as an empty
' string or False rather than throwing. The constructor reads the licence through Simplecrypto,
' fills the shared trial fields, and ends the program when a full licence does not match the
' address from FyMacAddr. The shared fields therefore keep their defaults until an instance
' exists.
Imports System.Data.OleDb
Imports System.Net.NetworkInformation
Imports System.Runtime.InteropServices.Marshal

Friend Class Konfigurace
    Const legalCharacters As String = "ABCDEF1234567890"
    Public Shared MacAddr As String = "" 'Get the Mac Address of the net card
    ''' <summary>
    ''' Shared licence state set by the constructor below; before that, isTrial is False, TrialDate
    ''' is the time the class loaded and TrialDays is 0.
    ''' </summary>
    Public Shared isTrial As Boolean = False
    Public Shared TrialPeriod As Integer = 30
    Public Shared TrialDate As Date = Now
    Public Shared TrialDays As Integer = 0
    Public Structure TPLU
        Public Name As String
        Public LFCode As Integer
        Public Code As String
        Public BarCode As Integer
        Public UnitPrice As Integer
        Public WeightUnit As Integer
        Public Deptment As Integer
        Public Tare As Double
        Public ShlefTime As Integer
        Public FixUnit As Integer
        Public FixWeight As Double
        Public Tolerance As Integer
        Public Message1 As Integer
        Public Reserved As Byte
        Public Message2 As Byte
        Public Reserved2 As Byte
        Public MultiLabel As Byte
        Public Rebate As Integer
        Public Account As Integer
        Public IsLock As Boolean
    End Structure
    Public Shared ReadOnly Property ComVaha()
        Get
            Try
                ' getKonf returns an empty string for a missing setting and CInt("") throws, so an
                ' absent or non-numeric ComPort gives 0, while "3" gives 3.
                Return CInt(getKonf("ComPort"))
            Catch ex As Exception
                Return 0
            End Try
        End Get
    End Property
    Public Shared ReadOnly Property GetLicCode()
        Get
            Dim crypto As New Simplecrypto
            Return crypto.GetLicenceKey()
        End Get
    End Property

    Public Shared ReadOnly Property FyMacAddr()
        Get
            Dim FirstFlag As Boolean = True
            Dim nic As NetworkInterface = Nothing
            Dim nics As NetworkInterface() = System.Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces
            ' Takes the first adapter in enumeration order whose type is Ethernet and leaves the
            ' loop through the GoTo; adapters of any other type are passed over.
            For Each adapter As NetworkInterface In nics
                If FirstFlag Then
                    If adapter.NetworkInterfaceType = NetworkInterfaceType.Ethernet Then
                        nic = adapter
                        FirstFlag = False
                        GoTo FirstOne
                    End If
                End If
            Next
FirstOne:
            If Not nic Is Nothing Then
                ' PhysicalAddress.ToString gives the bytes as hex digits with no separators; with
                ' no Ethernet adapter an empty string is returned.
                Return nic.GetPhysicalAddress.ToString
            End If
            Return ""
        End Get
    End Property
    Public Shared Function setKonf(ByVal confName As String, ByVal confValue As String) As Boolean
        Dim cmd As OleDbCommand
        Dim dr As OleDbDataReader
        Dim Con As OleDbConnection
        Dim res As Boolean = False
        Con = New OleDbConnection(database.ConnStr)
        cmd = New OleDbCommand("Select cval FROM config where cid=?", Con)
        cmd.Parameters.AddWithValue("?", If(confName, ""))
        ' The first pass only tests whether a row with this cid exists. The flag stays True when
        ' no row matches and also when that lookup fails, so a failed check leads to an insert
        ' attempt.
        Dim hasNew As Boolean = True
        Try
            Con.Open()
            Try
                dr = cmd.ExecuteReader()
                Do While dr.Read
                    hasNew = False
                Loop
                dr.Close()
            Catch ex As Exception
                log.WriteLog(ex.Message & vbCr & vbCr & Environment.StackTrace)
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Chyba")
            End Try
            Con.Close()
            Con.Dispose()
        Catch ex As Exception
            log.WriteLog(ex.Message & vbCr & vbCr & Environment.StackTrace)
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Chyba")
        End Try
        Con = New OleDbConnection(database.ConnStr)
        If hasNew Then
            cmd = New OleDbCommand("insert into config (cid, cval) values (?, ?)", Con)
            cmd.Parameters.AddWithValue("?", If(confName, ""))
            cmd.Parameters.AddWithValue("?", If(confValue, ""))
        Else
            ' OleDb binds ? placeholders by position, so here the value is added before the name,
            ' the reverse of the insert.
            cmd = New OleDbCommand("update config set cval=? where cid=?", Con)
            cmd.Parameters.AddWithValue("?", If(confValue, ""))
            cmd.Parameters.AddWithValue("?", If(confName, ""))
        End If
        Try
            Con.Open()
            ' res becomes True only if the statement ran without an exception.
            cmd.ExecuteScalar()
            res = True
        Catch ex As Exception
            log.WriteLog(ex.Message & vbCr & vbCr & Environment.StackTrace)
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Chyba")
        End Try
        Con.Close()
        Con.Dispose()
        Return res
    End Function
    ''' <summary>
    ''' Returns the cval of the last matching row whose value is not NULL; no row, a NULL value or
    ''' any database error gives an empty string.
    ''' </summary>
    Public Shared Function getKonf(ByVal confName As String) As String
        Dim cmd As OleDbCommand
        Dim dr As OleDbDataReader
        Dim Con As OleDbConnection
        Dim res As String = ""
        Con = New OleDbConnection(database.ConnStr)
        cmd = New OleDbCommand("Select cval FROM config where cid=?", Con)
        cmd.Parameters.AddWithValue("?", If(confName, ""))
        Try
            Con.Open()
            Try
                dr = cmd.ExecuteReader()
                Do While dr.Read
                    If Not dr.IsDBNull(0) Then
                        res = dr.GetString(0)
                    End If
                Loop
                dr.Close()
            Catch ex As Exception
                log.WriteLog(ex.Message & vbCr & vbCr & Environment.StackTrace)
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Chyba")
            End Try
            Con.Close()
            Con.Dispose()
        Catch ex As Exception
            log.WriteLog(ex.Message & vbCr & vbCr & Environment.StackTrace)
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Chyba")
        End Try
        Return res
    End Function


    Public Sub New()
        Dim Crypto As New Simplecrypto
        Crypto.GetLicence()
        If Crypto.LicType = "trial" Then
            isTrial = True
            ' LicValue is read as a count of seconds since the Unix epoch; TrialDays counts whole
            ' days elapsed since then, so 30 days and 5 hours gives 30.
            TrialDate = New Date(1970, 1, 1, 0, 0, 0).AddSeconds(Crypto.LicValue)
            TrialDays = (Now() - TrialDate).Days
        ElseIf Crypto.LicType = "full" Then
            isTrial = False
            ' A full licence is tied to one machine: its value must equal FyMacAddr, otherwise End
            ' stops the whole program after the message.
            If Not Crypto.LicValue = FyMacAddr Then
                MsgBox("Licence není pro tento počítač, kontaktujte technickou podporu.", MsgBoxStyle.Critical, "Chyba")
                End
            End If
        Else
            MsgBox("Licence je poškozena, kontaktujte technickou podporu.", MsgBoxStyle.Critical, "Chyba")
            End
        End If
        GetNetMacAddr()
    End Sub
    Sub GetNetMacAddr()
    End Sub
    Public Shared Function GetRandomString() As String
        Dim I As Short
        Dim S As New System.Text.StringBuilder()     ' To store each CHAR
        Dim A() As Char                    ' All legal characters
        Dim L As Integer                   ' Loop coutner
        Dim R As Single                    ' Random Number
        Dim C As String                    ' Random Character
        A = legalCharacters.ToCharArray()  ' Prepare and array with these legal CHARs
        For L = 1 To 8
            Randomize()
            R = Rnd()
            I = -1

            Do While I < 0
                ' Randomize reseeds from the timer each pass and Rnd gives R from 0 up to just
                ' under 1, so 15 * R lies in 0 to 15. Convert.ToInt16 rounds half to even: R = 0.5
                ' gives 7.5, rounded to 8, which picks "3". The result always has 8 characters.
                I = Convert.ToInt16(A.GetUpperBound(0) * R)
            Loop
            C = A(I)
            ' This branch leaves C as it was, since every legal character is already an upper-case
            ' letter or a digit.
            If CInt(I * R * 99) Mod 2 <> 0 Then
                C = A(I).ToString
                C = C.ToUpper
            End If
            S.Append(C)
        Next
        Return S.ToString()
    End Function


End Class
