' Declares the controls and shared state of a Windows Forms window, plus its construction and
' teardown. Control fields are declared WithEvents so that handlers elsewhere in the partial class
' can bind to them with Handles clauses. The string, integer and list fields are shared by those
' members. Each instance also creates two companion forms. The constructor must call
' InitializeComponent before any control field is used, because those fields stay Nothing until
' they are assigned.
Imports WindowsApplication1.Form7
Imports WindowsApplication1.Form5
Imports System.ComponentModel


Namespace WindowsApplication1
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form3
    Inherits System.Windows.Forms.Form

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents means that assigning a new object to one of these fields moves its Handles-bound
    ''' handlers to that new object.
    ''' </summary>
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handler can touch these controls
    ''' directly.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents SaveFileDialog2 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Button6 As System.Windows.Forms.Button

    ''' <summary>
    ''' Public, so other forms can read or set it.
    ''' </summary>
    Public baga3 As Integer
    Private vd As String
    Private nm As Integer
    Private a_god As String
    Private a_den As String
    Private a_cas As String
    Private a_min As String
    Private a_min2 As String

    Private papka_god As String
    Private mod3 As String
    Private katalog_rab As String
    Private instru As String
    Private protolab As String

    Private vibor3r As String
    Private vibor3n As String
    Private holod As String
    Public holod_file As String
    ''' <summary>
    ''' The bound 1000 is the upper index, so the array holds 1001 slots, indices 0 through 1000.
    ''' </summary>
    Private Masif(1000) As String
    Private numasif As Integer
    Private sss As Integer

    ''' <summary>
    ''' Field initializers run before the constructor body, so f5 and f7 exist before
    ''' InitializeComponent runs. Each Form3 instance gets its own pair.
    ''' </summary>
    Public f5 As New Form5
    Public f7 As New Form7

    Private L1 As String
    Private L2 As String
    Private L3 As String


    Private L9 As String
    Private L13 As String
    Private L15 As String

    Private Ln As String
    Private L15_pusk As Integer
    Private Mes As Integer

    Private kolon1 As String
    Private kolon2 As String

    Private fr0 As String
    Private fr01 As String 'шапка, поле 1
    Private fr1 As String
    Private fr2 As String
    Private fr3 As String
    Private fr4 As String
    Private fr5 As String
    Private fr6 As String
    Private fr7 As String
    Private fr8 As String
    Private fr9 As String
    Private fr10 As String
    Private sufric As Integer

    Private tb1 As String
    Private tb2 As String
    Private tb3 As String
    Private tb4 As String
    Private tb5 As String
    Private tb6 As String
    Private tb7 As String
    Private tb8 As String
    Private tb9 As String

    Private filename_tmp As String
    ''' <summary>
    ''' At class level, Dim fields are Private. Every list starts empty for each new instance.
    ''' </summary>
    Dim Masif3 As New List(Of String)

    Dim Masif2 As New List(Of String)

    Dim Masif4 As New List(Of String)
    Dim Masif5 As New List(Of String)

    Dim Masif6 As New List(Of String)

    Public obnul As Long 'обнуление формы перед открытием файла
    Private datfil As Long

    Private sapis As String

    Public akt_vibor As String
    Public woswr_vibor As String

    ''' <summary>
    ''' Construction order is field initializers (the two forms and the lists) first, then
    ''' InitializeComponent.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form is still disposed if releasing the container
        ' throws.
        Try
            ' The container may be Nothing, and it is only released on an explicit Dispose, not
            ' during finalization.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
End Namespace
