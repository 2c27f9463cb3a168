' Shared helpers that build date text from the clock, strip letters and separators from text, list
' EAN type codes with labels and compute EAN-8 and EAN-13 check digits. A nested Button subclass
' also paints a translucent gradient over itself. No helper calls another or keeps state; each
' works only on its argument or on Now.
Imports System.Drawing.Drawing2D

Class tools

  ''' <summary>
  ''' Each integer part is converted to text and joined with dashes. Month and day get no leading
  ''' zero, so a single-digit month stays one digit.
  ''' </summary>
  Public Shared Function DateNowDB() As String
    Dim x(4) As String
    x(0) = Now.Year
    x(1) = "-"
    x(2) = Now.Month
    x(3) = "-"
    x(4) = Now.Day
    Return String.Concat(x)
  End Function

  ''' <summary>
  ''' Same layout as DateNowDB with the time appended. Hour, minute and second are unpadded too, and
  ''' Now is read anew for each part.
  ''' </summary>
  Public Shared Function DateTimeNowDB() As String
    Dim x(10) As String
    x(0) = Now.Year
    x(1) = "-"
    x(2) = Now.Month
    x(3) = "-"
    x(4) = Now.Day
    x(5) = " "
    x(6) = Now.Hour
    x(7) = ":"
    x(8) = Now.Minute
    x(9) = ":"
    x(10) = Now.Second
    Return String.Concat(x)
  End Function


  ''' <summary>
  ''' Uppercases the text, then removes spaces, commas and the ASCII letters A to Z (codes 65-90).
  ''' Digits, dots and letters outside that range remain. For example, "12,5 kg" becomes "125KG" and
  ''' then "125".
  ''' </summary>
  Public Shared Function RemoveAplhaChars(ByVal str As String) As String
    Dim output As String = ""
    output = str.ToUpper
    output = output.Replace(" ", "")
    output = output.Replace(",", "")
    For i As Integer = 65 To 90
      output = output.Replace(Chr(i), "")
    Next
    Return output
  End Function


  Public Class EANCode

    ''' <summary>
    ''' Builds a new ArrayList on each read. Each of its ten entries is a two-item ArrayList holding
    ''' the code and its display label, with 27 first.
    ''' </summary>
    Public Shared ReadOnly Property EanTypes()
      Get
        Dim EAN As ArrayList = New ArrayList()
        Dim x As ArrayList = New ArrayList()

        x.Add("27")
        x.Add("27 - PLU/HMOTNOST")
        EAN.Add(x)

        x = New ArrayList()
        x.Add("11")
        x.Add("11 - PLU(6)/CENA(4)")
        EAN.Add(x)

        x = New ArrayList()
        x.Add("12")
        x.Add("12 - PLU(5)/CENA(5)")
        EAN.Add(x)

        x = New ArrayList()
        x.Add("13")
        x.Add("13 - PLU(4)/CENA(6)")
        EAN.Add(x)

        x = New ArrayList()
        x.Add("14")
        x.Add("14 - PLU(3)/CENA(7)")
        EAN.Add(x)

        x = New ArrayList()
        x.Add("15")
        x.Add("15 - PLU(6)/VAHA(4 X.XXX)")
        EAN.Add(x)

        x = New ArrayList()
        x.Add("16")
        x.Add("16 - PLU(6)/VAHA(4 XX.XX)")
        EAN.Add(x)

        x = New ArrayList()
        x.Add("17")
        x.Add("17 - PLU(6)/VAHA(5 XX.XXX)")
        EAN.Add(x)

        x = New ArrayList()
        x.Add("18")
        x.Add("18 - PLU(6)/VAHA(5 XXXX.X)")
        EAN.Add(x)

        x = New ArrayList()
        x.Add("19")
        x.Add("19 - PLU(6)/VAHA(5 XXXXX)")
        EAN.Add(x)

        Return EAN
      End Get
    End Property

    Public Shared Function ChecksumEAN8(data As String) As Integer
      'claculate a checksum for the supplied data
      'If the data does not consist of 7 or 8 digits, it's invalid.
      If Not (data.Length = 7 OrElse data.Length = 8) Then
        'Invalid EAN8 data
        Return -1
      End If

      For i As Integer = 0 To data.Length - 1
        ' If the data is not numeric
        If AscW(data(i)) < 48 OrElse AscW(data(i)) > 57 Then
          ' The data is not numeric.
          Return -1
        End If
      Next
      Dim Sum As Integer = 0
      Dim tmp As Integer

      ' Only the first seven digits are weighted, so an eighth digit is checked as numeric but
      ' ignored. Even indices weigh 3 and odd ones 1. For 7351353, the digits 7,5,3,3 give 54 and
      ' 3,1,5 give 9; the sum is 63, its remainder is 3, and the result is 7.
      For Index As Integer = 6 To 0 Step -1
        tmp = AscW(data(Index)) - 48
        If (Index And 1) = 1 Then
          Sum += tmp
        Else
          Sum += tmp * 3
        End If
      Next
      Dim mod10 As Integer = Sum Mod 10

      Return If((mod10 = 0), 0, 10 - mod10)
    End Function

    Private Shared Function ChecksumEAN13(data As String) As Integer
      '  //Calculate a checksum for the supplied data
      '  //If the data does not consist of 12 or 13 digits, its invalid.
      If Not (data.Length = 12 OrElse data.Length = 13) Then
        '   //Invalid EAN13 data
        Return -1
      End If
      '   //If the data is not numberic.
      For i As Integer = 0 To data.Length - 1
        '   //Invalid EAN13 data.
        If AscW(data(i)) < 48 OrElse AscW(data(i)) > 57 Then
          Return -1
        End If
      Next

      ' Only the first twelve digits enter the sum. For 400638133393, the even positions give 20
      ' and the odd ones give 23×3=69; the sum is 89, its remainder is 9, and the result is 1.
      Dim Sum As Integer = 0
      '            //Calculate the checksum.
      Dim tmp As Integer
      '            //This is the typical EAN13 checksum algorithm, which uses
      '            //seperated sums which are then added together * 3
      ' Even zero-based positions weigh 1 and odd ones weigh 3.
      For Index As Integer = 11 To 0 Step -1
        tmp = AscW(data(Index)) - 48
        If ((Index And 1) = 1) Then
          Sum += (tmp * 3)
        Else

          Sum += tmp
        End If
      Next
      Dim mod10 As Integer = Sum Mod 10

      Return If((mod10 = 0), 0, (10 - mod10))
    End Function



  End Class

  Public Class MyButton : Inherits Button

    Public bgColor As String
    Public GroupId As Integer
    ''' <summary>
    ''' GroupId -1 and an empty bgColor are the defaults when a constructor doesn't supply them.
    ''' </summary>
    Public Sub New()
      GroupId = -1
      bgColor = ""
    End Sub
    Public Sub New(ByVal idSkupiny As Integer)
      GroupId = idSkupiny
      bgColor = ""
    End Sub
    Public Sub New(ByVal barva As String)
      GroupId = -1
      bgColor = barva
    End Sub

    Public Sub New(ByVal idSkupiny As Integer, ByVal barva As String)
      GroupId = idSkupiny
      bgColor = barva
    End Sub
    ''' <summary>
    ''' Draws the normal button first, then fills the whole client area with a gradient at alpha 60
    ''' and 20, so the face and text still show through.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal pevent As System.Windows.Forms.PaintEventArgs)

      MyBase.OnPaint(pevent)

      Dim lgBrush As LinearGradientBrush
      Dim cTop As Color = Color.FromArgb(60, Color.Teal)
      Dim cBottom As Color = Color.FromArgb(20, Color.PowderBlue)
      lgBrush = New LinearGradientBrush(Me.ClientRectangle, cTop, cBottom, LinearGradientMode.BackwardDiagonal)

      pevent.Graphics.FillRectangle(lgBrush, Me.ClientRectangle)
      lgBrush.Dispose()
    End Sub

  End Class

End Class
