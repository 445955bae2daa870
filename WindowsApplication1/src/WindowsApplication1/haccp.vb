' Main Windows Forms window that keeps shared public integer and string fields for other code to
' read and set, and creates instances of many other forms as private fields. Disposal releases the
' designer component container and then the base form.
Namespace WindowsApplication1
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class haccp
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base form's Dispose run even if disposing the components
        ' throws.
        Try
            ' Managed components are released only on explicit disposal, not when called from a
            ' finalizer.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    Public obnul As Integer
    Public baga, baga3, baga12, baga14, baga15, baga19, baga20, baga24, baga35, baga37, baga38,
    baga40, baga41, baga50, baga53, baga100, baga200, baga206 As Integer
    ''' <summary>
    ''' These field initializers run each time a haccp is constructed, before InitializeComponent,
    ''' so every listed form already exists once the constructor finishes.
    ''' </summary>
    Dim f3 As New Form3
    Dim f1 As New Form1
    Dim f14 As New Form14
    Dim f20 As New Form20
    Dim f21 As New Form21
    Dim f22 As New Form22
    Dim f23 As New Form23
    Dim f24 As New Form24
    Dim f26 As New Form26
    Dim f27 As New Form27
    Dim f29 As New Form29
    Dim f32 As New Form32
    Dim f33 As New Form33
    Dim f35 As New Form35
    Dim f37 As New Form37
    Dim f38 As New Form38
    Dim f40 As New Form40
    Dim f41 As New Form41
    Dim f57 As New Form57
    Dim f60 As New Form60
    Dim f61 As New Form61
    Dim f77 As New Form77
    Dim f78 As New Form78
    Dim f82 As New Form82
    Dim f97 As New Form97
    Dim f200 As New Form200
    Dim f206 As New Form206
    Dim f107 As New Form107
    Public Licensia, ikod, Adresa, Predpriatie, Glparol, Avtosagrus, Dativ As String
    Dim Akt, aktivpro, aktivpro2, stopaktiv, dopsap As Integer
    Public puto, putod As String
    Public minut10, Akt_dps, Woswr_dps As Integer
    Public predumov As Integer
    Public derg_oglav, fort1, fort2, fort3, fort4, fort5, fort6, fort7, fort8, fort9, fort10, fort12, dat1 As String
    Public testPos, dovidka_aktsvazia As Integer
    Public nomera_sertifikatov As String
    Public arahamia As String

    ''' <summary>
    ''' InitializeComponent builds the designer controls and must run before the form is used.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
End Namespace
