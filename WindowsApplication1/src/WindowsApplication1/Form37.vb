' Holds the designer-side half of Form37. It declares the form's control references, a large set
' of form-level fields shared by every method of the class, and instances of five other forms that
' are created along with it. The constructor is the entry point: field initializers run first,
' then InitializeComponent builds the controls. Dispose releases the designer component container
' before handing off to the base Form.
Namespace WindowsApplication1
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form37
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base Form releases its window handle and child controls even if
        ' disposing the container throws.
        Try
            ' When disposing is False the call comes from the finalizer, where other managed
            ' objects must not be touched. Components stays Nothing when the designer added no
            ' container-owned components, so the check also guards against that case.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses in the class bind to these controls. Assigning a new control
    ''' to one of these fields moves its handlers to that control, and every field is Nothing until
    ''' InitializeComponent fills it.
    ''' </summary>
    Friend WithEvents LabelA16 As System.Windows.Forms.Label
    Friend WithEvents RichTextBox17 As System.Windows.Forms.RichTextBox
    Friend WithEvents LabelA17 As System.Windows.Forms.Label
    Friend WithEvents RichTextBox18 As System.Windows.Forms.RichTextBox
    Friend WithEvents LabelA18 As System.Windows.Forms.Label
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button36 As System.Windows.Forms.Button
    Friend WithEvents Button37 As System.Windows.Forms.Button
    Friend WithEvents Button38 As System.Windows.Forms.Button
    Friend WithEvents Button39 As System.Windows.Forms.Button
    Friend WithEvents Button40 As System.Windows.Forms.Button
    Friend WithEvents Button41 As System.Windows.Forms.Button
    Friend WithEvents Button42 As System.Windows.Forms.Button
    Friend WithEvents Button43 As System.Windows.Forms.Button
    Friend WithEvents Button44 As System.Windows.Forms.Button
    Friend WithEvents Button45 As System.Windows.Forms.Button
    Friend WithEvents Button46 As System.Windows.Forms.Button
    Friend WithEvents Button47 As System.Windows.Forms.Button
    Friend WithEvents Button48 As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label

    ''' <summary>
    ''' String fields start as Nothing, not as empty strings, so code that reads them before
    ''' assigning them must allow for that.
    ''' </summary>
    Dim mod2, mod3, mod6, mod7, mod8, datamon As String


    ''' <summary>
    ''' VB array bounds are upper bounds, so each of these three arrays holds 10001 elements,
    ''' indices 0 through 10000. An index of 10001 raises IndexOutOfRangeException.
    ''' </summary>
    Dim Masif(10000) As String
    Dim Masif2(10000) As String
    Dim Masif3(10000) As String
    ''' <summary>
    ''' Integer and Long fields start at 0 and Boolean fields at False until something assigns them.
    ''' </summary>
    Dim numasif, zmasif, dlina As Integer
    Dim nm, nmm, nmm2 As String
    ''' <summary>
    ''' Public fields here, such as nmm3, adreso, sm, t10, t11 and woswr_vibor, can be read and
    ''' written by other forms that hold a Form37 reference.
    ''' </summary>
    Public nmm3 As String
    Dim file_lebel3, file_r1, file_r2, file_r3, file_r4, file_r5, file_r6, file_r7, file_r8, file_r9, file_r10, file_r11, file_r12, file_r13, file_r14, file_r15, file_r16, file_r17, file_r18, file_r19, file_r20, file_r21, file_r22, file_r23, file_r24, file_r25, file_r26, file_r27, file_r28, file_r29, file_r30,
    file_L0, file_L1, file_L2, file_L3, file_L4, file_L5, file_L6, file_L7, file_L8, file_L9, file_L10, file_L11, file_L12, file_L13, file_L14, file_L15, file_L16, file_L17, file_L18, file_L19, file_L20, file_L21, file_L22, file_L23, file_L24, file_L25, file_L26, file_L27, file_L28, file_L29, file_L30, file_lebel11, file_lebel7 As String
    Dim file_RichTextBox2, file_RichTextBox1, file_RichTextBox3, file_RichTextBox6, filename_tmp As String
    Dim opus As String
    Dim fileExists As Boolean
    Dim vibor, vibor2, vos, pusm As Integer
    Dim inter, grafik_min, grafik_max As Long
    Dim grafik_data As String
    Dim grafik_data2 As Long
    Dim grafik_file As String
    Dim monitorang_pusk As Integer
    Dim grafik_god As String
    Dim buba As Integer
    Public adreso As String
    Public sm As Integer
    ''' <summary>
    ''' Each Form37 instance creates its own Form16, Form7, Form8, Form9 and Form6 during
    ''' construction, before the constructor body runs. Any work in those constructors therefore
    ''' happens even if those forms are never shown.
    ''' </summary>
    Public f16 As New Form16
    Public f7 As New Form7
    Public f8 As New Form8
    Public f9 As New Form9
    Public f6 As New Form6
    Public t10, t11 As String
    Dim a_god_public, a_den_public, a_cas_public As String
    Dim posl_mon As Integer
    Dim grom As Integer
    Dim Rich1, Rich2, Rich3, Rich6, Lab3, r1, r2, r3, r4, r5, r6, r7, r8, r9, r10, r11, r12, r13, r14, r15, r16, r17, r18, r19, r20, r21, r22, r23, r24, r25, r26, r27, r28, r29, r30,
    L0, L1, L2, L3, L4, L5, L6, L7, L8, L9, L10, L11, L12, L13, L14, L15, L16, L17, L18, L19, L20, L21, L22, L23, L24, L25, L26, L27, L28, L29, L30, Lab7, Lab11, labuh, bukv As String
    Dim Evletia1, Evletia2, Evletia3, Evletia4, Evletia5, Evletia6, Evletia7, Evletia8, Evletia9, Evletia10, Evletia11 As String
    Dim Monit1, Monit2, Monit3, Monit4, Monit5, Monit6, Monit7, Monit8, Monit9, Monit10, Monit11, Monit9a, Monit2a, Monit10a, Monit11a As String
    Dim sapis, nuf, fix As String
    Dim nix, nixx, cis, una As Integer
    Dim Bufer1, Bufer2, Bufer3, Bufer4, Bufer5, Bufer6, Bufer7, Bufer8, Bufer9, Bufer10, Bufer11, Bufer12, Bufer13, Bufer14, Bufer15, Bufer16, Bufer17, Bufer18, Buf As String
    Dim file_rnom As String
    Public woswr_vibor As String

    ''' <summary>
    ''' The field initializers above have already run when this body starts. InitializeComponent
    ''' must stay the first call so the controls exist before any other code added here touches
    ''' them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
End Namespace
