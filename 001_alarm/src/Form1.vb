' Declares a Windows Forms window's fields: toolbar buttons, menu items, five Timer fields, the
' AxMSComm1 ActiveX control, three list boxes, an image list, a group box, a second form and plain
' integer and string state. On construction, the base form is built first, then VB runs the field
' initializers, then InitializeComponent runs. Every WithEvents control field therefore stays
' Nothing until that call returns. Dispose releases the components container before handing off to
' the base form's own cleanup.
Imports TalroRixVI
Imports TalroRixCommon
Imports System
Imports ITalroRix
Imports System.Math
Partial Public Class Form1
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Typed As Object, so any member used on zaman is bound late, at run time, and it stays
    ''' Nothing until something assigns it.
    ''' </summary>
    Public zaman As Object
    Friend WithEvents ToolBarButton11 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton13 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton10 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton14 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton15 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton9 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton17 As System.Windows.Forms.ToolBarButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ToolBarButton18 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton8 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton19 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton20 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton22 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton7 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton23 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton24 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton25 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton6 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton27 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton28 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton29 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton5 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton32 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton34 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton35 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton37 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton39 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton40 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton38 As System.Windows.Forms.ToolBarButton
    Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBarButton41 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tnkkydeden As System.Windows.Forms.Timer
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    ''' <summary>
    ''' WithEvents lets Handles clauses bind to this ActiveX wrapper's events, but the wrapper only
    ''' exists once InitializeComponent has assigned it, so touching it any earlier in New would hit
    ''' Nothing.
    ''' </summary>
    Friend WithEvents AxMSComm1 As AxMSCommLib.AxMSComm
    Friend WithEvents ToolBarButton36 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton33 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton31 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton30 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton26 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton21 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton16 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ToolBarButton42 As System.Windows.Forms.ToolBarButton
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBarButton43 As System.Windows.Forms.ToolBarButton
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBarButton44 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton45 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton46 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton47 As System.Windows.Forms.ToolBarButton
    Friend WithEvents lstaxd As System.Windows.Forms.ListBox
    Friend WithEvents lstvardeger As System.Windows.Forms.ListBox
    Friend WithEvents lstvar As System.Windows.Forms.ListBox
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents ToolBarButton4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBarButton48 As System.Windows.Forms.ToolBarButton
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ToolBarButton49 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBar1 As System.Windows.Forms.ToolBar
    Friend WithEvents ToolBarButton50 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton51 As System.Windows.Forms.ToolBarButton
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents ToolBarButton52 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton53 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton54 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton55 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton56 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton12 As System.Windows.Forms.ToolBarButton
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' As a field initializer this runs right after MyBase.New and before InitializeComponent, so
    ''' this form exists for Form1's whole lifetime even if it is never shown, and its events are
    ''' hooked from that moment.
    ''' </summary>
    Private WithEvents form4 As Form4 = New Form4()
    ''' <summary>
    ''' Unlike form4 this starts as Nothing, so code must create an aktif_alarmlar instance here
    ''' before showing it or expecting its events.
    ''' </summary>
    Private WithEvents form6 As aktif_alarmlar
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' Only this container is released by Dispose. It can be Nothing, which is why Dispose tests it
    ''' before calling into it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend histerisiz As String
    ''' <summary>
    ''' Starts False and is Friend, so other classes in the same assembly can read or flip it.
    ''' </summary>
    Friend jb_form_acik As Boolean = False
    ''' <summary>
    ''' Fields declared with Dim in a class are Private, and the integers here default to 0 because
    ''' no initializer is given.
    ''' </summary>
    Dim aktif_alarm_sayfası_açık As Integer
    Dim alarm_sayacı As Integer
    ''' <summary>
    ''' Starts as the text YAZ rather than Nothing, so code comparing or printing it sees a value
    ''' from the start.
    ''' </summary>
    Dim i23 As String = "YAZ"
    ''' <summary>
    ''' Kept as a two-character string, not a number, so the leading zero survives when it is used
    ''' as text; a number would print as 0.
    ''' </summary>
    Dim istasyon_no As String = "00"
    Dim hb_hata As Integer = 0
    ''' <summary>
    ''' Ten Private counters follow, five ending in _sev and five in _sıc, one of each for the same
    ''' five numbers; all start at 0.
    ''' </summary>
    Dim tnk407_sev As Integer
    Dim tnk408_sev As Integer
    Dim tnk418_sev As Integer
    Dim tnk423_sev As Integer
    Dim tnk431_sev As Integer
    Dim tnk407_sıc As Integer
    Dim tnk408_sıc As Integer
    Dim tnk418_sıc As Integer
    Dim tnk423_sıc As Integer
    Dim tnk431_sıc As Integer

    ''' <summary>
    ''' MyBase.New must come first so the base form is ready before the field initializers and
    ''' InitializeComponent touch it.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The standard Dispose pattern passes True from an explicit Dispose call and False from
    ''' finalization. Managed components are released only on True, because during finalization they
    ''' may already be gone. MyBase.Dispose runs in both cases so the base form still frees its own
    ''' resources.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
