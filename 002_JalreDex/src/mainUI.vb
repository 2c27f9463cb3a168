''' <summary>
''' Hlavni uzivatelske rozhrani
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class mainUI
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The WithEvents declarations let methods handle these controls' events through Handles
    ''' clauses. They stay Nothing until InitializeComponent creates and assigns the controls.
    ''' </summary>
    Friend WithEvents PanelVaha As System.Windows.Forms.Panel
    Friend WithEvents PanelSortiment As System.Windows.Forms.Panel
    Friend WithEvents PanelHistorie As System.Windows.Forms.Panel
    Friend WithEvents PanelSearch As System.Windows.Forms.Panel
    Friend WithEvents PanelButts As System.Windows.Forms.Panel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents MessageLabel As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents hmotnost As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NumC As System.Windows.Forms.Button
    Friend WithEvents NumPoint As System.Windows.Forms.Button
    Friend WithEvents Num0 As System.Windows.Forms.Button
    Friend WithEvents Num3 As System.Windows.Forms.Button
    Friend WithEvents Num6 As System.Windows.Forms.Button
    Friend WithEvents Num9 As System.Windows.Forms.Button
    Friend WithEvents Num2 As System.Windows.Forms.Button
    Friend WithEvents Num5 As System.Windows.Forms.Button
    Friend WithEvents Num8 As System.Windows.Forms.Button
    Friend WithEvents Num1 As System.Windows.Forms.Button
    Friend WithEvents Num4 As System.Windows.Forms.Button
    Friend WithEvents Num7 As System.Windows.Forms.Button
    Friend WithEvents bBack As System.Windows.Forms.Button
    Friend WithEvents StatusPanel As System.Windows.Forms.Panel
    Friend WithEvents bSearch As System.Windows.Forms.Button
    Friend WithEvents ForwardButton As System.Windows.Forms.Button
    Friend WithEvents lNadpis As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents hmPal As System.Windows.Forms.TextBox
    Friend WithEvents hmKart As System.Windows.Forms.TextBox
    Friend WithEvents hmBaleni As System.Windows.Forms.TextBox
    Friend WithEvents taraButt As System.Windows.Forms.Button
    Friend WithEvents hmnetto As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents PolozkaName As System.Windows.Forms.Label
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents vahastat As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents mnPal As System.Windows.Forms.TextBox
    Friend WithEvents mnKart As System.Windows.Forms.TextBox
    Friend WithEvents mnBaleni As System.Windows.Forms.TextBox
    Friend WithEvents Tare As System.Windows.Forms.TextBox
    Friend WithEvents GroupButton As System.Windows.Forms.Button
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents aDatum As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents hledej As System.Windows.Forms.TextBox
    Friend WithEvents pocetk As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents aSarze As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents zeroButt As System.Windows.Forms.Button
    Friend WithEvents aPorazeno As System.Windows.Forms.TextBox
    Friend WithEvents Fattened As System.Windows.Forms.TextBox
    Friend WithEvents aNarozeno As System.Windows.Forms.TextBox
    Friend WithEvents chDatspo As System.Windows.Forms.CheckBox
    Friend WithEvents DataWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents alibiText As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker

#Region "Main dekl klass"
    ''' <summary>
    ''' These are untyped ArrayLists, so items are stored as Object and must be cast back when read.
    ''' </summary>
    Dim buttonpages As New ArrayList
    Dim buttonSubPages As New ArrayList
    Dim aPage As Integer = 0
    Dim SubPage As Integer = 0
    ''' <summary>
    ''' This field and aIDSku start at -1 rather than 0.
    ''' </summary>
    Dim _goodsId As Integer = -1
    Dim aIDSku As Integer = -1
    Dim aStitky As stitkyclass
    Dim PortNo As Integer = 0
    Dim myReader As IO.StringReader
    Dim readData As Boolean = False
    Dim noError As Boolean = True
    ''' <summary>
    ''' ClickCount starts at 1, not 0.
    ''' </summary>
    Dim ClickCount As Integer = 1
    ''' <summary>
    ''' 9600 is a standard serial baud rate. Setting this field does not configure the SerialPort
    ''' field below on its own.
    ''' </summary>
    Dim comSpeed As Integer = 9600
    Dim inWork As Boolean = False
#End Region

#Region "Inicializace UI"
    ''' <summary>
    ''' The delegate is Nothing until something assigns it, so invoking it before then fails.
    ''' </summary>
    Dim delUpdateField As UpdateField
#End Region

#Region "SerialPort"
    ''' <summary>
    ''' No instance is created here. Because the field is WithEvents, any Handles-based handlers are
    ''' wired when an instance is assigned and unwired when it is replaced.
    ''' </summary>
    Friend WithEvents SerialPort As IO.Ports.SerialPort
#End Region

    ''' <summary>
    ''' Each mainUI gets its own klavesnice, created when field initializers run, before the
    ''' constructor body calls InitializeComponent.
    ''' </summary>
    Dim Keyboard As New klavesnice
    ''' <summary>
    ''' Because this field is Shared, every mainUI instance and any other class see the same single
    ''' TextBox reference, with no instance needed.
    ''' </summary>
    Public Shared selectedTB As TextBox
    Dim TimeLimit As Integer = 250

#Region "Vahy"
    Dim LastVaha As Double = 0
    ''' <summary>
    ''' Now is read once, when this instance is constructed, so lastTime starts at the control's
    ''' creation time rather than at the first reading.
    ''' </summary>
    Dim lastTime As Date = Now
#End Region

#Region "Hlavni klasy obsluhy"
    ''' <summary>
    ''' Unlike DataWorker and BackgroundWorker1, this worker is not WithEvents, so its DoWork and
    ''' completion events can only be hooked with AddHandler. It is Nothing until assigned.
    ''' </summary>
    Dim Worker As System.ComponentModel.BackgroundWorker
    Dim AlibiCheck As Boolean = False
    Dim AlibiInput As Boolean = False
#End Region

    ''' <summary>
    ''' VB runs the field initializers above before this body. InitializeComponent then builds the
    ''' controls, so no control field may be used before this call returns.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes the base class's cleanup run even if disposing the child
        ' components throws.
        Try
            ' When disposing is False, the managed components are left untouched and only the base
            ' class runs. The IsNot Nothing check prevents a NullReferenceException when no
            ' container was ever created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
