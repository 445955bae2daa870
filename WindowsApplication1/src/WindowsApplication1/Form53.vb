' Holds the declarations for a Windows Forms window: its child controls, a Dispose override, and a
' large set of form-level working variables that the class's methods share. The controls are
' declared WithEvents, so any Handles clause on them attaches when the field is assigned and moves
' with the field if it is reassigned. The constructor calls InitializeComponent first, and the
' control fields stay Nothing until that call assigns them. The other fields are strings,
' integers, longs and string lists. Most are Private, but a few are Public so other code can read
' or write them directly on a form instance.
Imports vb = Microsoft.VisualBasic

Namespace WindowsApplication1
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form53
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base Form cleanup still runs if disposing the components
        ' container throws. If MyBase.Dispose were skipped, the window handle and child controls
        ' would not be released.
        Try
            ' disposing is True only for an explicit Dispose call, not for finalization, so the
            ' container is released only then. The Nothing check covers a form that never created
            ' a components container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs after the container is released, so the base class tears down the control tree
            ' last.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents fields let Handles clauses bind to these controls. If a field is given a new
    ''' control at run time, the handlers are unhooked from the old instance and hooked to the new
    ''' one.
    ''' </summary>
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handlers can update the labels
    ''' and lists directly without Invoke.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' Each SaveFileDialog instance keeps its own FileName, Filter and directory settings between
    ''' calls to ShowDialog. Using three dialogs keeps those settings separate.
    ''' </summary>
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ListBox3 As System.Windows.Forms.ListBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' DataGridViewTextBoxColumn cells show their values as text and edit them in a text box.
    ''' </summary>
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Four series of labels, D, C, B and A, each numbered 1 to 13, are declared here in
    ''' interleaved order. Declaration order has no effect on where a label appears; only its parent
    ''' and its position properties decide that.
    ''' </summary>
    Friend WithEvents LabelD13 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents LabelD12 As System.Windows.Forms.Label
    Friend WithEvents LabelD5 As System.Windows.Forms.Label
    Friend WithEvents LabelD11 As System.Windows.Forms.Label
    Friend WithEvents LabelD1 As System.Windows.Forms.Label
    Friend WithEvents LabelD10 As System.Windows.Forms.Label
    Friend WithEvents LabelD2 As System.Windows.Forms.Label
    Friend WithEvents LabelD9 As System.Windows.Forms.Label
    Friend WithEvents LabelD3 As System.Windows.Forms.Label
    Friend WithEvents LabelD8 As System.Windows.Forms.Label
    Friend WithEvents LabelD4 As System.Windows.Forms.Label
    Friend WithEvents LabelD7 As System.Windows.Forms.Label
    Friend WithEvents LabelD6 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents LabelC13 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LabelC12 As System.Windows.Forms.Label
    Friend WithEvents LabelC5 As System.Windows.Forms.Label
    Friend WithEvents LabelC11 As System.Windows.Forms.Label
    Friend WithEvents LabelC1 As System.Windows.Forms.Label
    Friend WithEvents LabelC10 As System.Windows.Forms.Label
    Friend WithEvents LabelC2 As System.Windows.Forms.Label
    Friend WithEvents LabelC9 As System.Windows.Forms.Label
    Friend WithEvents LabelC3 As System.Windows.Forms.Label
    Friend WithEvents LabelC8 As System.Windows.Forms.Label
    Friend WithEvents LabelC4 As System.Windows.Forms.Label
    Friend WithEvents LabelC7 As System.Windows.Forms.Label
    Friend WithEvents LabelC6 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents LabelB13 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LabelB12 As System.Windows.Forms.Label
    Friend WithEvents LabelB5 As System.Windows.Forms.Label
    Friend WithEvents LabelB11 As System.Windows.Forms.Label
    Friend WithEvents LabelB1 As System.Windows.Forms.Label
    Friend WithEvents LabelB10 As System.Windows.Forms.Label
    Friend WithEvents LabelB2 As System.Windows.Forms.Label
    Friend WithEvents LabelB9 As System.Windows.Forms.Label
    Friend WithEvents LabelB3 As System.Windows.Forms.Label
    Friend WithEvents LabelB8 As System.Windows.Forms.Label
    Friend WithEvents LabelB4 As System.Windows.Forms.Label
    Friend WithEvents LabelB7 As System.Windows.Forms.Label
    Friend WithEvents LabelB6 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents LabelA13 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LabelA12 As System.Windows.Forms.Label
    Friend WithEvents LabelA5 As System.Windows.Forms.Label
    Friend WithEvents LabelA11 As System.Windows.Forms.Label
    Friend WithEvents LabelA1 As System.Windows.Forms.Label
    Friend WithEvents LabelA10 As System.Windows.Forms.Label
    Friend WithEvents LabelA2 As System.Windows.Forms.Label
    Friend WithEvents LabelA9 As System.Windows.Forms.Label
    Friend WithEvents LabelA3 As System.Windows.Forms.Label
    Friend WithEvents LabelA8 As System.Windows.Forms.Label
    Friend WithEvents LabelA4 As System.Windows.Forms.Label
    Friend WithEvents LabelA7 As System.Windows.Forms.Label
    Friend WithEvents LabelA6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents Button19 As System.Windows.Forms.Button
    ''' <summary>
    ''' The WebBrowser control hosts the Internet Explorer engine and must be created and used on a
    ''' single-threaded apartment thread.
    ''' </summary>
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents SaveFileDialog2 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents SaveFileDialog3 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Panel10 As System.Windows.Forms.Panel

  ''' <summary>
  ''' String fields start as Nothing. The &amp; operator and VB string functions treat Nothing like
  ''' an empty string, but instance calls such as .Length or .Split throw NullReferenceException
  ''' until a value is assigned.
  ''' </summary>
  Dim vd, tb1, filename_tmp As String
  Dim fields16 As String()
  Dim fields18 As String()
  ''' <summary>
  ''' A ReadOnlyCollection cannot have items added or removed through it. To change its contents, a
  ''' new collection must be assigned to the field.
  ''' </summary>
  Dim fields17 As System.Collections.ObjectModel.ReadOnlyCollection(Of String)
  Dim katename As String
  Dim fileExists As String
  Dim filestr, Tstr1, etap, factor, predeli, cto, rasdel, cac, Tstr2, Tstr, sele, mod2 As String
  ''' <summary>
  ''' Integer fields start at 0, so a counter used before it is set begins from zero.
  ''' </summary>
  Dim Zstr, odin, ktk, kt As Integer
  Dim zit1, zit2 As String
  Dim numerato, nm, nK As Integer
  Dim tekst_file As String

  ''' <summary>
  ''' The six lists are created by field initializers, so they exist before the constructor body
  ''' runs. They stay non-Nothing unless reassigned, and their contents persist for the life of the
  ''' form.
  ''' </summary>
  Dim Masif As New List(Of String)
  Dim Masif2 As New List(Of String)
  Dim Masif3 As New List(Of String)
  Dim Masif4 As New List(Of String)
  Dim Masif5 As New List(Of String)
  Dim Masif6 As New List(Of String)
  Dim Mes As Integer
  ''' <summary>
  ''' Public fields can be set from outside before the form is shown, which lets a caller pass
  ''' values in without a constructor parameter.
  ''' </summary>
  Public f11oper As String
  Public f11parol As String

  Dim fields2 As String()
  Dim fields3 As String()
  Dim perenos, Oper, Parol As String
  Dim fields As String()
  Dim danal As String
  Dim dirkt As String
  Dim dirkt2, fil2 As String
  ''' <summary>
  ''' Long is a 64-bit signed integer, so fil3 holds values past the Integer limit of 2,147,483,647.
  ''' </summary>
  Dim fil3 As Long
  ''' <summary>
  ''' With the rows below, this forms thirty-one rows of eight string slots lettered A to H. Here
  ''' the fifth slot is Em, rows 1 to 30 carry a numeric suffix, and row 3 has an extra A3a, giving
  ''' 31 × 8 + 1 = 249 fields. Each one is a separate variable, so code cannot loop over them by
  ''' index.
  ''' </summary>
  Dim A, B, C, D, Em, F, G, H As String
  Dim A1, B1, C1, D1, E1, F1, G1, H1 As String
  Dim A2, B2, C2, D2, E2, F2, G2, H2 As String
  Dim A3, A3a, B3, C3, D3, E3, F3, G3, H3 As String
  Dim A4, B4, C4, D4, E4, F4, G4, H4 As String
  Dim A5, B5, C5, D5, E5, F5, G5, H5 As String
  Dim A6, B6, C6, D6, E6, F6, G6, H6 As String
  Dim A7, B7, C7, D7, E7, F7, G7, H7 As String
  Dim A8, B8, C8, D8, E8, F8, G8, H8 As String
  Dim A9, B9, C9, D9, E9, F9, G9, H9 As String
  Dim A10, B10, C10, D10, E10, F10, G10, H10 As String
  Dim A11, B11, C11, D11, E11, F11, G11, H11 As String
  Dim A12, B12, C12, D12, E12, F12, G12, H12 As String
  Dim A13, B13, C13, D13, E13, F13, G13, H13 As String
  Dim A14, B14, C14, D14, E14, F14, G14, H14 As String
  Dim A15, B15, C15, D15, E15, F15, G15, H15 As String
  Dim A16, B16, C16, D16, E16, F16, G16, H16 As String
  Dim A17, B17, C17, D17, E17, F17, G17, H17 As String
  Dim A18, B18, C18, D18, E18, F18, G18, H18 As String
  Dim A19, B19, C19, D19, E19, F19, G19, H19 As String
  Dim A20, B20, C20, D20, E20, F20, G20, H20 As String
  Dim A21, B21, C21, D21, E21, F21, G21, H21 As String
  Dim A22, B22, C22, D22, E22, F22, G22, H22 As String
  Dim A23, B23, C23, D23, E23, F23, G23, H23 As String
  Dim A24, B24, C24, D24, E24, F24, G24, H24 As String
  Dim A25, B25, C25, D25, E25, F25, G25, H25 As String
  Dim A26, B26, C26, D26, E26, F26, G26, H26 As String
  Dim A27, B27, C27, D27, E27, F27, G27, H27 As String
  Dim A28, B28, C28, D28, E28, F28, G28, H28 As String
  Dim A29, B29, C29, D29, E29, F29, G29, H29 As String
  Dim A30, B30, C30, D30, E30, F30, G30, H30 As String
  ''' <summary>
  ''' Thirty separate string fields numbered 1 to 30. Like the grid above, they have to be addressed
  ''' one by one by name.
  ''' </summary>
  Dim fr1, fr2, fr3, fr4, fr5, fr6, fr7, fr8, fr9, fr10, fr11, fr12, fr13, fr14, fr15, fr16, fr17, fr18, fr19, fr20, fr21, fr22, fr23, fr24, fr25, fr26, fr27, fr28, fr29, fr30 As String
  Dim mod3, mod6, mod7, mod8, datamon As String
  Dim numasif, zmasif, dlina As Integer
  Dim nmm, nmm2 As String
  Public nmm3 As String
  Dim file_lebel3, file_lebel4, file_lebel11, file_lebel7, file_lebel28, file_RichTextBox2, file_RichTextBox1, file_RichTextBox3 As String
  Dim opus As String
  Dim vibor, vibor2, vos, pusm As Integer
  Dim inter As Long
  Dim Picture As Integer

  ''' <summary>
  ''' Longs, so bounds compared against grafik_data2 use 64-bit arithmetic with no Integer overflow.
  ''' </summary>
  Dim grafik_min, grafik_max As Long
  Dim grafik_data As String
  Dim grafik_data2 As Long
  Dim grafik_file As String
  Dim monitorang_pusk As Integer
  Dim grafik_god As String
  Dim buba As Integer

  ''' <summary>
  ''' These members are Public and can be changed by other code holding a reference to the form, so
  ''' their values here may have been set from outside.
  ''' </summary>
  Public adreso As String
  Public sm As Integer
  Public t10, t11 As String
  Dim a_god_public, a_den_public, a_cas_public As String
  Dim posl_mon, grom As Integer
  Dim Rich1, Rich2, Rich3, Lab3, Lab4, Lab7, Lab28, labuh As String
  Dim obnulen As Integer
  Dim gorn As Integer
  Dim datfil As Long
  ''' <summary>
  ''' A Public Long, writable from outside just like the fields above.
  ''' </summary>
  Public obnul As Long
  Dim vibor3r As String
  Dim kolon1 As String
  Dim kolon2 As String
  Dim fra1, fra0, fra01, fra2, fra3, fra6 As String
  Dim T1, T2, T3, T4 As String
  Dim T1a, T2a, T3a, T4a As String
  Dim sapis, AO As String

  ''' <summary>
  ''' The string opens a table cell, a left-aligned div and a font tag, and leaves all three open.
  ''' Any text appended after it must close them in the order font, div, td for the HTML table to
  ''' stay well formed.
  ''' </summary>
  Dim htm1 As String = "<td><div align='left'><font color='#000000' face='Times New Roman, Times, serif' size='2'>"

  ''' <summary>
  ''' VB runs instance field initializers, such as htm1 and the Masif lists, after the base Form
  ''' constructor and before the rest of Sub New. They are therefore ready before
  ''' InitializeComponent runs.
  ''' </summary>
  Public Sub New()
    InitializeComponent()
  End Sub
End Class
End Namespace
