' Declares the Windows Forms form Form15: its controls (buttons, labels, group boxes, picture
' boxes, a timer, a web browser and a save dialog) and many form-level fields that keep state
' between event handlers. Constructing the form first runs the field initializers, which create
' the lists and the Form5 and Form7 instances, and then InitializeComponent builds the controls.
' Dispose frees the components container and then the base form.
Namespace WindowsApplication1
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form15
    Inherits System.Windows.Forms.Form

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers declared with Handles attach to these controls, and assigning a new
    ''' object to a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents LabelC4 As System.Windows.Forms.Label
    Friend WithEvents LabelC7 As System.Windows.Forms.Label
    Friend WithEvents LabelC6 As System.Windows.Forms.Label
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread, so its handlers can touch controls
    ''' directly.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents SaveFileDialog2 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Button6 As System.Windows.Forms.Button

    Public baga3 As Integer
    Dim vd As String
    Dim nm As Integer
    Dim a_god As String, a_den As String, a_cas As String, a_min As String, a_min2 As String
    Dim papka_god As String, mod3 As String, katalog_rab As String, instru As String, protolab As String
    Dim vibor3r As String, vibor3n As String
    Dim holod As String
    Public holod_file As String

    ''' <summary>
    ''' A VB array bound is the upper index, so this holds 1001 elements, indices 0 through 1000.
    ''' </summary>
    Dim Masif(1000) As String
    Dim numasif As Integer, sss As Integer
    ''' <summary>
    ''' Field initializers run on construction, before InitializeComponent, so every Form15 builds
    ''' its own Form5 and Form7 even if they are never shown. These instances are Public, so other
    ''' forms can reach them through the Form15 reference.
    ''' </summary>
    Public f5 As New Form5
    Public f7 As New Form7
    Dim L1 As String, L2 As String, L3 As String, L9 As String, L13 As String, L15 As String
    Dim L17 As String, L18 As String, Ln As String
    Dim L15_pusk As Integer
    Dim sufric As Integer, Mes As Integer
    Dim kolon1 As String, kolon2 As String
    Dim fr1 As String, fr0 As String, fr01 As String, fr2 As String
    Dim frp1 As String, frp2 As String, frp3 As String
    Dim fro1 As String, fro2 As String, fro3 As String
    Dim detal As String
    Dim tb1 As String, tb2 As String, tb3 As String, tb4 As String, tb5 As String, tb6 As String, tb7 As String, tb8 As String, tb9 As String, tb10 As String
    Dim filename_tmp As String
    ''' <summary>
    ''' Each form instance gets its own empty lists at construction, so the lists are never Nothing.
    ''' </summary>
    Dim Masif3 As New System.Collections.Generic.List(Of String)
    Dim Masif2 As New System.Collections.Generic.List(Of String)
    Dim Masif4 As New System.Collections.Generic.List(Of String)
    Dim Masif5 As New System.Collections.Generic.List(Of String)
    Dim Masif6 As New System.Collections.Generic.List(Of String)
    ''' <summary>
    ''' Public Long fields start at 0 until code sets them.
    ''' </summary>
    Public obnul As Long
    Dim datfil As Long
    Dim AO As String, A3 As String
    Dim sapis As String
    Public akt_vibor As String
    Public woswr_vibor As String

    ''' <summary>
    ''' The WithEvents control fields stay Nothing until InitializeComponent runs, so no control can
    ''' be used before this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if disposing the components
        ' throws.
        Try
            ' When disposing is False the call comes from the finalizer, so managed objects are
            ' left alone. The Nothing check covers a form that has no container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
End Namespace
