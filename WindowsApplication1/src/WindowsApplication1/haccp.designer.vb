Namespace WindowsApplication1
Partial Class haccp
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(haccp))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ОткрытьToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.УправлениеХронологическимиМониторингамиToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ПротоколToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.УправлениеПроцессуальнымиМониторингамиToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ПротоколыПроцToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ПоверкаИзмерительнойТехникиToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.КалибровкаИзмерительнойТехникиToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ОператорыХАССПToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.КоличествоНесоответствийПоГодамToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ОсновныеХарактеристикиСистемыToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ПротоколированиеМероприятийToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.РезультатыПротоколированияМероприятийToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ПротоколированиеСобытийToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.РезультатыПротоколированияСобытийToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.НастроитьToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ОбнулитьТочкуОтчетаToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ПраваяПанельИнструментовToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ЛеваяПанельИнструментовToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ВключитьВыключитьМониторингиToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ВключитьВыключитьХронологическиеМониторингиToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ВключитВыключитьПротоколированиеМероприятийToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ВключитьВыключитьПротоколированиеСобытийToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.УправлятьToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ХронологическимиМониторингамиToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ПроцессуальнымиМониторингамиToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ГенеральнаяЧисткаToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ОбнулитьДатыПроведенныхМониторинговToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ОсновныеХарактеристикиСистемыToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ТехнологическиеСхемыToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ПланыHACCPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.РезультатыМиниторингаКТКToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ДеревоРешенийToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ЭлектронныйОтчетToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.СправкаToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ПрограммаToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ПолитикаToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ОбученияАтестацииToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ТехническаяСпецификацияToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ДержпродспоживслужбаToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.РегистрацияToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ІнспекторамToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ДокументиHACCPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ЛіцензіяToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.PictureBox14 = New System.Windows.Forms.PictureBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.PictureBox15 = New System.Windows.Forms.PictureBox()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.PictureBox16 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton21 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton14 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton15 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton16 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton17 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton18 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton11 = New System.Windows.Forms.ToolStripButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer8 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer200 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ОткрытьToolStripMenuItem, Me.НастроитьToolStripMenuItem, Me.УправлятьToolStripMenuItem, Me.ЭлектронныйОтчетToolStripMenuItem, Me.СправкаToolStripMenuItem, Me.ДержпродспоживслужбаToolStripMenuItem, Me.РегистрацияToolStripMenuItem, Me.ІнспекторамToolStripMenuItem, Me.ДокументиHACCPToolStripMenuItem, Me.ЛіцензіяToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(8, 2, 0, 2)
        Me.MenuStrip1.Size = New System.Drawing.Size(1697, 28)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ОткрытьToolStripMenuItem
        '
        Me.ОткрытьToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.УправлениеХронологическимиМониторингамиToolStripMenuItem, Me.ПротоколToolStripMenuItem, Me.УправлениеПроцессуальнымиМониторингамиToolStripMenuItem, Me.ПротоколыПроцToolStripMenuItem, Me.ПоверкаИзмерительнойТехникиToolStripMenuItem, Me.КалибровкаИзмерительнойТехникиToolStripMenuItem, Me.ОператорыХАССПToolStripMenuItem, Me.КоличествоНесоответствийПоГодамToolStripMenuItem, Me.ОсновныеХарактеристикиСистемыToolStripMenuItem, Me.ПротоколированиеМероприятийToolStripMenuItem, Me.РезультатыПротоколированияМероприятийToolStripMenuItem, Me.ПротоколированиеСобытийToolStripMenuItem, Me.РезультатыПротоколированияСобытийToolStripMenuItem})
        Me.ОткрытьToolStripMenuItem.Name = "ОткрытьToolStripMenuItem"
        Me.ОткрытьToolStripMenuItem.Size = New System.Drawing.Size(82, 24)
        Me.ОткрытьToolStripMenuItem.Text = "Відкрити"
        '
        'УправлениеХронологическимиМониторингамиToolStripMenuItem
        '
        Me.УправлениеХронологическимиМониторингамиToolStripMenuItem.Name = "УправлениеХронологическимиМониторингамиToolStripMenuItem"
        Me.УправлениеХронологическимиМониторингамиToolStripMenuItem.Size = New System.Drawing.Size(356, 24)
        Me.УправлениеХронологическимиМониторингамиToolStripMenuItem.Text = "Управління програмами передумов ч.1"
        '
        'ПротоколToolStripMenuItem
        '
        Me.ПротоколToolStripMenuItem.Name = "ПротоколToolStripMenuItem"
        Me.ПротоколToolStripMenuItem.Size = New System.Drawing.Size(356, 24)
        Me.ПротоколToolStripMenuItem.Text = "Протоколи програмами передумов ч.1"
        '
        'УправлениеПроцессуальнымиМониторингамиToolStripMenuItem
        '
        Me.УправлениеПроцессуальнымиМониторингамиToolStripMenuItem.Name = "УправлениеПроцессуальнымиМониторингамиToolStripMenuItem"
        Me.УправлениеПроцессуальнымиМониторингамиToolStripMenuItem.Size = New System.Drawing.Size(356, 24)
        Me.УправлениеПроцессуальнымиМониторингамиToolStripMenuItem.Text = "Управління програмами передумов ч.2"
        '
        'ПротоколыПроцToolStripMenuItem
        '
        Me.ПротоколыПроцToolStripMenuItem.Name = "ПротоколыПроцToolStripMenuItem"
        Me.ПротоколыПроцToolStripMenuItem.Size = New System.Drawing.Size(356, 24)
        Me.ПротоколыПроцToolStripMenuItem.Text = "Протоколи програмами передумов ч.2"
        '
        'ПоверкаИзмерительнойТехникиToolStripMenuItem
        '
        Me.ПоверкаИзмерительнойТехникиToolStripMenuItem.Name = "ПоверкаИзмерительнойТехникиToolStripMenuItem"
        Me.ПоверкаИзмерительнойТехникиToolStripMenuItem.Size = New System.Drawing.Size(356, 24)
        Me.ПоверкаИзмерительнойТехникиToolStripMenuItem.Text = "Повірка вимірювальної техніки"
        '
        'КалибровкаИзмерительнойТехникиToolStripMenuItem
        '
        Me.КалибровкаИзмерительнойТехникиToolStripMenuItem.Name = "КалибровкаИзмерительнойТехникиToolStripMenuItem"
        Me.КалибровкаИзмерительнойТехникиToolStripMenuItem.Size = New System.Drawing.Size(356, 24)
        Me.КалибровкаИзмерительнойТехникиToolStripMenuItem.Text = "Калібрування вимірювальної техніки"
        '
        'ОператорыХАССПToolStripMenuItem
        '
        Me.ОператорыХАССПToolStripMenuItem.Name = "ОператорыХАССПToolStripMenuItem"
        Me.ОператорыХАССПToolStripMenuItem.Size = New System.Drawing.Size(356, 24)
        Me.ОператорыХАССПToolStripMenuItem.Text = "Оператори ХАССП"
        '
        'КоличествоНесоответствийПоГодамToolStripMenuItem
        '
        Me.КоличествоНесоответствийПоГодамToolStripMenuItem.Name = "КоличествоНесоответствийПоГодамToolStripMenuItem"
        Me.КоличествоНесоответствийПоГодамToolStripMenuItem.Size = New System.Drawing.Size(356, 24)
        Me.КоличествоНесоответствийПоГодамToolStripMenuItem.Text = "Кількість невідповідностей по роках"
        '
        'ОсновныеХарактеристикиСистемыToolStripMenuItem
        '
        Me.ОсновныеХарактеристикиСистемыToolStripMenuItem.Name = "ОсновныеХарактеристикиСистемыToolStripMenuItem"
        Me.ОсновныеХарактеристикиСистемыToolStripMenuItem.Size = New System.Drawing.Size(356, 24)
        Me.ОсновныеХарактеристикиСистемыToolStripMenuItem.Text = "Основні характеристики системи"
        '
        'ПротоколированиеМероприятийToolStripMenuItem
        '
        Me.ПротоколированиеМероприятийToolStripMenuItem.Name = "ПротоколированиеМероприятийToolStripMenuItem"
        Me.ПротоколированиеМероприятийToolStripMenuItem.Size = New System.Drawing.Size(356, 24)
        Me.ПротоколированиеМероприятийToolStripMenuItem.Text = "Протоколювання заходів"
        '
        'РезультатыПротоколированияМероприятийToolStripMenuItem
        '
        Me.РезультатыПротоколированияМероприятийToolStripMenuItem.Name = "РезультатыПротоколированияМероприятийToolStripMenuItem"
        Me.РезультатыПротоколированияМероприятийToolStripMenuItem.Size = New System.Drawing.Size(356, 24)
        Me.РезультатыПротоколированияМероприятийToolStripMenuItem.Text = "Результати протоколювання заходів"
        '
        'ПротоколированиеСобытийToolStripMenuItem
        '
        Me.ПротоколированиеСобытийToolStripMenuItem.Name = "ПротоколированиеСобытийToolStripMenuItem"
        Me.ПротоколированиеСобытийToolStripMenuItem.Size = New System.Drawing.Size(356, 24)
        Me.ПротоколированиеСобытийToolStripMenuItem.Text = "Протоколювання подій"
        '
        'РезультатыПротоколированияСобытийToolStripMenuItem
        '
        Me.РезультатыПротоколированияСобытийToolStripMenuItem.Name = "РезультатыПротоколированияСобытийToolStripMenuItem"
        Me.РезультатыПротоколированияСобытийToolStripMenuItem.Size = New System.Drawing.Size(356, 24)
        Me.РезультатыПротоколированияСобытийToolStripMenuItem.Text = "Результати протоколювання подій"
        '
        'НастроитьToolStripMenuItem
        '
        Me.НастроитьToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ОбнулитьТочкуОтчетаToolStripMenuItem, Me.ПраваяПанельИнструментовToolStripMenuItem, Me.ЛеваяПанельИнструментовToolStripMenuItem, Me.ВключитьВыключитьМониторингиToolStripMenuItem, Me.ВключитьВыключитьХронологическиеМониторингиToolStripMenuItem, Me.ВключитВыключитьПротоколированиеМероприятийToolStripMenuItem, Me.ВключитьВыключитьПротоколированиеСобытийToolStripMenuItem})
        Me.НастроитьToolStripMenuItem.Name = "НастроитьToolStripMenuItem"
        Me.НастроитьToolStripMenuItem.Size = New System.Drawing.Size(112, 24)
        Me.НастроитьToolStripMenuItem.Text = "Налаштувати"
        '
        'ОбнулитьТочкуОтчетаToolStripMenuItem
        '
        Me.ОбнулитьТочкуОтчетаToolStripMenuItem.Name = "ОбнулитьТочкуОтчетаToolStripMenuItem"
        Me.ОбнулитьТочкуОтчетаToolStripMenuItem.Size = New System.Drawing.Size(408, 24)
        Me.ОбнулитьТочкуОтчетаToolStripMenuItem.Text = "Видалити зроблені записи"
        '
        'ПраваяПанельИнструментовToolStripMenuItem
        '
        Me.ПраваяПанельИнструментовToolStripMenuItem.Name = "ПраваяПанельИнструментовToolStripMenuItem"
        Me.ПраваяПанельИнструментовToolStripMenuItem.Size = New System.Drawing.Size(408, 24)
        Me.ПраваяПанельИнструментовToolStripMenuItem.Text = "Права панель інструментів"
        '
        'ЛеваяПанельИнструментовToolStripMenuItem
        '
        Me.ЛеваяПанельИнструментовToolStripMenuItem.Name = "ЛеваяПанельИнструментовToolStripMenuItem"
        Me.ЛеваяПанельИнструментовToolStripMenuItem.Size = New System.Drawing.Size(408, 24)
        Me.ЛеваяПанельИнструментовToolStripMenuItem.Text = "Ліва панель інструментів"
        '
        'ВключитьВыключитьМониторингиToolStripMenuItem
        '
        Me.ВключитьВыключитьМониторингиToolStripMenuItem.Name = "ВключитьВыключитьМониторингиToolStripMenuItem"
        Me.ВключитьВыключитьМониторингиToolStripMenuItem.Size = New System.Drawing.Size(408, 24)
        Me.ВключитьВыключитьМониторингиToolStripMenuItem.Text = "Включити/Виключити програми передумов ч.1"
        '
        'ВключитьВыключитьХронологическиеМониторингиToolStripMenuItem
        '
        Me.ВключитьВыключитьХронологическиеМониторингиToolStripMenuItem.Name = "ВключитьВыключитьХронологическиеМониторингиToolStripMenuItem"
        Me.ВключитьВыключитьХронологическиеМониторингиToolStripMenuItem.Size = New System.Drawing.Size(408, 24)
        Me.ВключитьВыключитьХронологическиеМониторингиToolStripMenuItem.Text = "Включити/Виключити програми передумов ч.2"
        '
        'ВключитВыключитьПротоколированиеМероприятийToolStripMenuItem
        '
        Me.ВключитВыключитьПротоколированиеМероприятийToolStripMenuItem.Name = "ВключитВыключитьПротоколированиеМероприятийToolStripMenuItem"
        Me.ВключитВыключитьПротоколированиеМероприятийToolStripMenuItem.Size = New System.Drawing.Size(408, 24)
        Me.ВключитВыключитьПротоколированиеМероприятийToolStripMenuItem.Text = "Включити/Виключити протоколювання заходів"
        '
        'ВключитьВыключитьПротоколированиеСобытийToolStripMenuItem
        '
        Me.ВключитьВыключитьПротоколированиеСобытийToolStripMenuItem.Name = "ВключитьВыключитьПротоколированиеСобытийToolStripMenuItem"
        Me.ВключитьВыключитьПротоколированиеСобытийToolStripMenuItem.Size = New System.Drawing.Size(408, 24)
        Me.ВключитьВыключитьПротоколированиеСобытийToolStripMenuItem.Text = "Включити/Виключити протоколювання подій"
        '
        'УправлятьToolStripMenuItem
        '
        Me.УправлятьToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ХронологическимиМониторингамиToolStripMenuItem, Me.ПроцессуальнымиМониторингамиToolStripMenuItem, Me.ГенеральнаяЧисткаToolStripMenuItem, Me.ОбнулитьДатыПроведенныхМониторинговToolStripMenuItem, Me.ОсновныеХарактеристикиСистемыToolStripMenuItem1, Me.ТехнологическиеСхемыToolStripMenuItem, Me.ПланыHACCPToolStripMenuItem, Me.РезультатыМиниторингаКТКToolStripMenuItem, Me.ДеревоРешенийToolStripMenuItem})
        Me.УправлятьToolStripMenuItem.Name = "УправлятьToolStripMenuItem"
        Me.УправлятьToolStripMenuItem.Size = New System.Drawing.Size(85, 24)
        Me.УправлятьToolStripMenuItem.Text = "Керувати"
        '
        'ХронологическимиМониторингамиToolStripMenuItem
        '
        Me.ХронологическимиМониторингамиToolStripMenuItem.Name = "ХронологическимиМониторингамиToolStripMenuItem"
        Me.ХронологическимиМониторингамиToolStripMenuItem.Size = New System.Drawing.Size(366, 24)
        Me.ХронологическимиМониторингамиToolStripMenuItem.Text = "Програмами передумов ч.1"
        '
        'ПроцессуальнымиМониторингамиToolStripMenuItem
        '
        Me.ПроцессуальнымиМониторингамиToolStripMenuItem.Name = "ПроцессуальнымиМониторингамиToolStripMenuItem"
        Me.ПроцессуальнымиМониторингамиToolStripMenuItem.Size = New System.Drawing.Size(366, 24)
        Me.ПроцессуальнымиМониторингамиToolStripMenuItem.Text = "Програмами передумов ч.2"
        '
        'ГенеральнаяЧисткаToolStripMenuItem
        '
        Me.ГенеральнаяЧисткаToolStripMenuItem.Name = "ГенеральнаяЧисткаToolStripMenuItem"
        Me.ГенеральнаяЧисткаToolStripMenuItem.Size = New System.Drawing.Size(366, 24)
        Me.ГенеральнаяЧисткаToolStripMenuItem.Text = "Генеральна чистка"
        '
        'ОбнулитьДатыПроведенныхМониторинговToolStripMenuItem
        '
        Me.ОбнулитьДатыПроведенныхМониторинговToolStripMenuItem.Name = "ОбнулитьДатыПроведенныхМониторинговToolStripMenuItem"
        Me.ОбнулитьДатыПроведенныхМониторинговToolStripMenuItem.Size = New System.Drawing.Size(366, 24)
        Me.ОбнулитьДатыПроведенныхМониторинговToolStripMenuItem.Text = "Обнулити дати проведених моніторингів"
        '
        'ОсновныеХарактеристикиСистемыToolStripMenuItem1
        '
        Me.ОсновныеХарактеристикиСистемыToolStripMenuItem1.Name = "ОсновныеХарактеристикиСистемыToolStripMenuItem1"
        Me.ОсновныеХарактеристикиСистемыToolStripMenuItem1.Size = New System.Drawing.Size(366, 24)
        Me.ОсновныеХарактеристикиСистемыToolStripMenuItem1.Text = "Основні характеристики системи"
        '
        'ТехнологическиеСхемыToolStripMenuItem
        '
        Me.ТехнологическиеСхемыToolStripMenuItem.Name = "ТехнологическиеСхемыToolStripMenuItem"
        Me.ТехнологическиеСхемыToolStripMenuItem.Size = New System.Drawing.Size(366, 24)
        Me.ТехнологическиеСхемыToolStripMenuItem.Text = "Технологічні схеми"
        '
        'ПланыHACCPToolStripMenuItem
        '
        Me.ПланыHACCPToolStripMenuItem.Name = "ПланыHACCPToolStripMenuItem"
        Me.ПланыHACCPToolStripMenuItem.Size = New System.Drawing.Size(366, 24)
        Me.ПланыHACCPToolStripMenuItem.Text = "Плани HACCP"
        '
        'РезультатыМиниторингаКТКToolStripMenuItem
        '
        Me.РезультатыМиниторингаКТКToolStripMenuItem.Name = "РезультатыМиниторингаКТКToolStripMenuItem"
        Me.РезультатыМиниторингаКТКToolStripMenuItem.Size = New System.Drawing.Size(366, 24)
        Me.РезультатыМиниторингаКТКToolStripMenuItem.Text = "Результати мініторінга КТК"
        '
        'ДеревоРешенийToolStripMenuItem
        '
        Me.ДеревоРешенийToolStripMenuItem.Name = "ДеревоРешенийToolStripMenuItem"
        Me.ДеревоРешенийToolStripMenuItem.Size = New System.Drawing.Size(366, 24)
        Me.ДеревоРешенийToolStripMenuItem.Text = "Дерево рішень"
        '
        'ЭлектронныйОтчетToolStripMenuItem
        '
        Me.ЭлектронныйОтчетToolStripMenuItem.Name = "ЭлектронныйОтчетToolStripMenuItem"
        Me.ЭлектронныйОтчетToolStripMenuItem.Size = New System.Drawing.Size(141, 24)
        Me.ЭлектронныйОтчетToolStripMenuItem.Text = "Електронний звіт"
        '
        'СправкаToolStripMenuItem
        '
        Me.СправкаToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ПрограммаToolStripMenuItem, Me.ПолитикаToolStripMenuItem, Me.ОбученияАтестацииToolStripMenuItem, Me.ТехническаяСпецификацияToolStripMenuItem})
        Me.СправкаToolStripMenuItem.Name = "СправкаToolStripMenuItem"
        Me.СправкаToolStripMenuItem.Size = New System.Drawing.Size(75, 24)
        Me.СправкаToolStripMenuItem.Text = "Довідка"
        '
        'ПрограммаToolStripMenuItem
        '
        Me.ПрограммаToolStripMenuItem.Name = "ПрограммаToolStripMenuItem"
        Me.ПрограммаToolStripMenuItem.Size = New System.Drawing.Size(216, 24)
        Me.ПрограммаToolStripMenuItem.Text = "Програма"
        '
        'ПолитикаToolStripMenuItem
        '
        Me.ПолитикаToolStripMenuItem.Name = "ПолитикаToolStripMenuItem"
        Me.ПолитикаToolStripMenuItem.Size = New System.Drawing.Size(216, 24)
        Me.ПолитикаToolStripMenuItem.Text = "Політика"
        '
        'ОбученияАтестацииToolStripMenuItem
        '
        Me.ОбученияАтестацииToolStripMenuItem.Name = "ОбученияАтестацииToolStripMenuItem"
        Me.ОбученияАтестацииToolStripMenuItem.Size = New System.Drawing.Size(216, 24)
        Me.ОбученияАтестацииToolStripMenuItem.Text = "Навчання, Атестації"
        '
        'ТехническаяСпецификацияToolStripMenuItem
        '
        Me.ТехническаяСпецификацияToolStripMenuItem.Name = "ТехническаяСпецификацияToolStripMenuItem"
        Me.ТехническаяСпецификацияToolStripMenuItem.Size = New System.Drawing.Size(216, 24)
        Me.ТехническаяСпецификацияToolStripMenuItem.Text = "Коротка довідка"
        '
        'ДержпродспоживслужбаToolStripMenuItem
        '
        Me.ДержпродспоживслужбаToolStripMenuItem.Name = "ДержпродспоживслужбаToolStripMenuItem"
        Me.ДержпродспоживслужбаToolStripMenuItem.Size = New System.Drawing.Size(197, 24)
        Me.ДержпродспоживслужбаToolStripMenuItem.Text = "Держпродспоживслужба"
        '
        'РегистрацияToolStripMenuItem
        '
        Me.РегистрацияToolStripMenuItem.Name = "РегистрацияToolStripMenuItem"
        Me.РегистрацияToolStripMenuItem.Size = New System.Drawing.Size(135, 24)
        Me.РегистрацияToolStripMenuItem.Text = "Оператор ринку"
        '
        'ІнспекторамToolStripMenuItem
        '
        Me.ІнспекторамToolStripMenuItem.Name = "ІнспекторамToolStripMenuItem"
        Me.ІнспекторамToolStripMenuItem.Size = New System.Drawing.Size(108, 24)
        Me.ІнспекторамToolStripMenuItem.Text = "Інспекторам"
        '
        'ДокументиHACCPToolStripMenuItem
        '
        Me.ДокументиHACCPToolStripMenuItem.Name = "ДокументиHACCPToolStripMenuItem"
        Me.ДокументиHACCPToolStripMenuItem.Size = New System.Drawing.Size(148, 24)
        Me.ДокументиHACCPToolStripMenuItem.Text = "Документи HACCP"
        '
        'ЛіцензіяToolStripMenuItem
        '
        Me.ЛіцензіяToolStripMenuItem.Name = "ЛіцензіяToolStripMenuItem"
        Me.ЛіцензіяToolStripMenuItem.Size = New System.Drawing.Size(80, 24)
        Me.ЛіцензіяToolStripMenuItem.Text = "Ліцензія"
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(21, 71)
        Me.PictureBox7.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(73, 66)
        Me.PictureBox7.TabIndex = 6
        Me.PictureBox7.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox7, "Количество несоответствий по годам")
        '
        'PictureBox12
        '
        Me.PictureBox12.Image = CType(resources.GetObject("PictureBox12.Image"), System.Drawing.Image)
        Me.PictureBox12.Location = New System.Drawing.Point(23, 21)
        Me.PictureBox12.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(69, 43)
        Me.PictureBox12.TabIndex = 10
        Me.PictureBox12.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox12, "Основные характеристики системы")
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        Me.PictureBox9.Location = New System.Drawing.Point(69, 197)
        Me.PictureBox9.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(36, 32)
        Me.PictureBox9.TabIndex = 7
        Me.PictureBox9.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox9, "Результаты протоколирования событий")
        '
        'PictureBox14
        '
        Me.PictureBox14.Image = CType(resources.GetObject("PictureBox14.Image"), System.Drawing.Image)
        Me.PictureBox14.Location = New System.Drawing.Point(23, 238)
        Me.PictureBox14.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(65, 60)
        Me.PictureBox14.TabIndex = 11
        Me.PictureBox14.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox14, "Планы HACCP")
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(24, 190)
        Me.PictureBox8.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(37, 39)
        Me.PictureBox8.TabIndex = 4
        Me.PictureBox8.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox8, "Протоколирование событий")
        '
        'PictureBox11
        '
        Me.PictureBox11.Image = CType(resources.GetObject("PictureBox11.Image"), System.Drawing.Image)
        Me.PictureBox11.Location = New System.Drawing.Point(21, 145)
        Me.PictureBox11.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(40, 37)
        Me.PictureBox11.TabIndex = 8
        Me.PictureBox11.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox11, "Протоколирование мероприятий")
        '
        'PictureBox15
        '
        Me.PictureBox15.Image = CType(resources.GetObject("PictureBox15.Image"), System.Drawing.Image)
        Me.PictureBox15.Location = New System.Drawing.Point(23, 305)
        Me.PictureBox15.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(65, 60)
        Me.PictureBox15.TabIndex = 12
        Me.PictureBox15.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox15, "Результаты миниторинга КТК")
        '
        'PictureBox10
        '
        Me.PictureBox10.Image = CType(resources.GetObject("PictureBox10.Image"), System.Drawing.Image)
        Me.PictureBox10.Location = New System.Drawing.Point(69, 150)
        Me.PictureBox10.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(35, 32)
        Me.PictureBox10.TabIndex = 9
        Me.PictureBox10.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox10, "Результаты протоколирования мероприятий")
        '
        'PictureBox13
        '
        Me.PictureBox13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox13.Image = CType(resources.GetObject("PictureBox13.Image"), System.Drawing.Image)
        Me.PictureBox13.Location = New System.Drawing.Point(25, 258)
        Me.PictureBox13.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(216, 102)
        Me.PictureBox13.TabIndex = 218
        Me.PictureBox13.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox13, "Технологические схемы")
        '
        'PictureBox16
        '
        Me.PictureBox16.Image = CType(resources.GetObject("PictureBox16.Image"), System.Drawing.Image)
        Me.PictureBox16.Location = New System.Drawing.Point(9, 398)
        Me.PictureBox16.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.Size = New System.Drawing.Size(65, 69)
        Me.PictureBox16.TabIndex = 12
        Me.PictureBox16.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox16, "Повірка вимірювальної техніки")
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(7, 101)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(65, 64)
        Me.PictureBox2.TabIndex = 1
        Me.PictureBox2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox2, "Протоколи хронологічних процедур")
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(7, 172)
        Me.PictureBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(65, 63)
        Me.PictureBox3.TabIndex = 2
        Me.PictureBox3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox3, "Управління процесуальними  процедурами")
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(8, 242)
        Me.PictureBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(65, 60)
        Me.PictureBox4.TabIndex = 4
        Me.PictureBox4.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox4, "Протоколи процесуальних процедур")
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(4, 474)
        Me.PictureBox6.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(73, 63)
        Me.PictureBox6.TabIndex = 4
        Me.PictureBox6.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox6, "Оператори ХАССП")
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(8, 321)
        Me.PictureBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(65, 69)
        Me.PictureBox5.TabIndex = 5
        Me.PictureBox5.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox5, "Калібрування вимірювальної техніки")
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(8, 27)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(65, 66)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox1, "Управління хронологічними процедурами")
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.GroupBox1.Controls.Add(Me.Button15)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GroupBox1.Location = New System.Drawing.Point(0, 97)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(115, 683)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        '
        'Button15
        '
        Me.Button15.BackColor = System.Drawing.Color.Crimson
        Me.Button15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Button15.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button15.Location = New System.Drawing.Point(68, 12)
        Me.Button15.Margin = New System.Windows.Forms.Padding(4)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(40, 32)
        Me.Button15.TabIndex = 20
        Me.Button15.Text = "x"
        Me.Button15.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.White
        Me.GroupBox2.Controls.Add(Me.PictureBox16)
        Me.GroupBox2.Controls.Add(Me.Button1)
        Me.GroupBox2.Controls.Add(Me.PictureBox2)
        Me.GroupBox2.Controls.Add(Me.PictureBox3)
        Me.GroupBox2.Controls.Add(Me.PictureBox4)
        Me.GroupBox2.Controls.Add(Me.PictureBox6)
        Me.GroupBox2.Controls.Add(Me.PictureBox5)
        Me.GroupBox2.Controls.Add(Me.PictureBox1)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 49)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(89, 580)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(4, 544)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(80, 28)
        Me.Button1.TabIndex = 11
        Me.Button1.Text = "HACCP"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Label20.Location = New System.Drawing.Point(25, 846)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(51, 17)
        Me.Label20.TabIndex = 25
        Me.Label20.Text = "Діалог"
        '
        'Timer1
        '
        Me.Timer1.Interval = 600000
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.AliceBlue
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(0, 60)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(8000, 34)
        Me.Panel1.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.OrangeRed
        Me.Label1.Location = New System.Drawing.Point(4, 7)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 19)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Система "
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripButton3, Me.ToolStripButton4, Me.ToolStripButton21, Me.ToolStripButton5, Me.ToolStripButton6, Me.ToolStripButton7, Me.ToolStripButton14, Me.ToolStripButton15, Me.ToolStripButton16, Me.ToolStripButton17, Me.ToolStripButton18, Me.ToolStripButton11})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 28)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1697, 25)
        Me.ToolStrip1.TabIndex = 8
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton1.Text = "ToolStripButton1"
        Me.ToolStripButton1.ToolTipText = "Управління хронологічними моніторингамі"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton2.Text = "ToolStripButton2"
        Me.ToolStripButton2.ToolTipText = "Протоколи хронологічних моніторингів"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton3.Text = "ToolStripButton3"
        Me.ToolStripButton3.ToolTipText = "Управління процесуальними моніторингамі"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton4.Text = "ToolStripButton4"
        Me.ToolStripButton4.ToolTipText = "Протоколи процесуальних моніторингів"
        '
        'ToolStripButton21
        '
        Me.ToolStripButton21.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton21.Image = CType(resources.GetObject("ToolStripButton21.Image"), System.Drawing.Image)
        Me.ToolStripButton21.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton21.Name = "ToolStripButton21"
        Me.ToolStripButton21.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton21.Text = "ToolStripButton5"
        Me.ToolStripButton21.ToolTipText = "Повірка вимірювальної техніки"
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"), System.Drawing.Image)
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton5.Text = "ToolStripButton5"
        Me.ToolStripButton5.ToolTipText = "Калібрування вимірювальної техніки"
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton6.Image = CType(resources.GetObject("ToolStripButton6.Image"), System.Drawing.Image)
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton6.Text = "ToolStripButton6"
        Me.ToolStripButton6.ToolTipText = "Оператори ХАССП"
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton7.Image = CType(resources.GetObject("ToolStripButton7.Image"), System.Drawing.Image)
        Me.ToolStripButton7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton7.Text = "ToolStripButton7"
        Me.ToolStripButton7.ToolTipText = "Кількість невідповідностей по роках"
        '
        'ToolStripButton14
        '
        Me.ToolStripButton14.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton14.Image = CType(resources.GetObject("ToolStripButton14.Image"), System.Drawing.Image)
        Me.ToolStripButton14.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton14.Name = "ToolStripButton14"
        Me.ToolStripButton14.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton14.Text = "Спр&авка"
        Me.ToolStripButton14.ToolTipText = "Протоколювання заходів"
        '
        'ToolStripButton15
        '
        Me.ToolStripButton15.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton15.Image = CType(resources.GetObject("ToolStripButton15.Image"), System.Drawing.Image)
        Me.ToolStripButton15.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton15.Name = "ToolStripButton15"
        Me.ToolStripButton15.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton15.Text = "Спр&авка"
        Me.ToolStripButton15.ToolTipText = "Результати протоколювання заходів"
        '
        'ToolStripButton16
        '
        Me.ToolStripButton16.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton16.Image = CType(resources.GetObject("ToolStripButton16.Image"), System.Drawing.Image)
        Me.ToolStripButton16.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton16.Name = "ToolStripButton16"
        Me.ToolStripButton16.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton16.Text = "Спр&авка"
        Me.ToolStripButton16.ToolTipText = "Протоколювання подій"
        '
        'ToolStripButton17
        '
        Me.ToolStripButton17.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton17.Image = CType(resources.GetObject("ToolStripButton17.Image"), System.Drawing.Image)
        Me.ToolStripButton17.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton17.Name = "ToolStripButton17"
        Me.ToolStripButton17.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton17.Text = "Спр&авка"
        Me.ToolStripButton17.ToolTipText = "Результати протоколювання подій"
        '
        'ToolStripButton18
        '
        Me.ToolStripButton18.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton18.Image = CType(resources.GetObject("ToolStripButton18.Image"), System.Drawing.Image)
        Me.ToolStripButton18.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton18.Name = "ToolStripButton18"
        Me.ToolStripButton18.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton18.Text = "Спр&авка"
        Me.ToolStripButton18.ToolTipText = "Основні характеристики системи"
        '
        'ToolStripButton11
        '
        Me.ToolStripButton11.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton11.Image = CType(resources.GetObject("ToolStripButton11.Image"), System.Drawing.Image)
        Me.ToolStripButton11.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton11.Name = "ToolStripButton11"
        Me.ToolStripButton11.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton11.Text = "Спр&авка"
        Me.ToolStripButton11.ToolTipText = "Довідка по SERVER –HACCP ISO 22000"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.GroupBox3.Controls.Add(Me.Button8)
        Me.GroupBox3.Controls.Add(Me.GroupBox4)
        Me.GroupBox3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GroupBox3.Location = New System.Drawing.Point(1343, 133)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Size = New System.Drawing.Size(303, 524)
        Me.GroupBox3.TabIndex = 12
        Me.GroupBox3.TabStop = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.Crimson
        Me.Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Button8.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button8.Location = New System.Drawing.Point(259, 6)
        Me.Button8.Margin = New System.Windows.Forms.Padding(4)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(40, 32)
        Me.Button8.TabIndex = 19
        Me.Button8.Text = "x"
        Me.Button8.UseVisualStyleBackColor = False
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.White
        Me.GroupBox4.Controls.Add(Me.PictureBox13)
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Controls.Add(Me.Button14)
        Me.GroupBox4.Controls.Add(Me.Button13)
        Me.GroupBox4.Location = New System.Drawing.Point(23, 28)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Size = New System.Drawing.Size(267, 476)
        Me.GroupBox4.TabIndex = 4
        Me.GroupBox4.TabStop = False
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.GhostWhite
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(25, 15)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(220, 219)
        Me.Label12.TabIndex = 6
        Me.Label12.Text = "----------"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button14
        '
        Me.Button14.BackColor = System.Drawing.Color.AntiqueWhite
        Me.Button14.Location = New System.Drawing.Point(25, 416)
        Me.Button14.Margin = New System.Windows.Forms.Padding(4)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(221, 44)
        Me.Button14.TabIndex = 5
        Me.Button14.Text = "Закрити програму"
        Me.Button14.UseVisualStyleBackColor = False
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(25, 369)
        Me.Button13.Margin = New System.Windows.Forms.Padding(4)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(221, 39)
        Me.Button13.TabIndex = 4
        Me.Button13.Text = "Відображати приховані панелі"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.Button16)
        Me.Panel6.Controls.Add(Me.Label11)
        Me.Panel6.Controls.Add(Me.Label10)
        Me.Panel6.Location = New System.Drawing.Point(1036, 377)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(47, 77)
        Me.Panel6.TabIndex = 14
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(353, 251)
        Me.Button16.Margin = New System.Windows.Forms.Padding(4)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(100, 28)
        Me.Button16.TabIndex = 2
        Me.Button16.Text = "Ok"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label11.Location = New System.Drawing.Point(73, 112)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(720, 93)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "Разрешение экрана должно быть не менее 1280 x768    " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Оптимальное разрешение: 1366 x768 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Установите соответствующее разрешение э" & _
            "крана"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label10.Location = New System.Drawing.Point(77, 53)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(110, 31)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Label10"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label13.Location = New System.Drawing.Point(127, 98)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(52, 23)
        Me.Label13.TabIndex = 16
        Me.Label13.Text = "Йде створення звіту"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 16
        Me.ListBox1.Location = New System.Drawing.Point(8, 60)
        Me.ListBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(131, 116)
        Me.ListBox1.TabIndex = 18
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.GroupBox5.Controls.Add(Me.Button17)
        Me.GroupBox5.Controls.Add(Me.Label14)
        Me.GroupBox5.Controls.Add(Me.ListBox1)
        Me.GroupBox5.Location = New System.Drawing.Point(204, 98)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Size = New System.Drawing.Size(56, 44)
        Me.GroupBox5.TabIndex = 19
        Me.GroupBox5.TabStop = False
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(49, 187)
        Me.Button17.Margin = New System.Windows.Forms.Padding(4)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(49, 28)
        Me.Button17.TabIndex = 20
        Me.Button17.Text = "Ok"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(4, 20)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(136, 42)
        Me.Label14.TabIndex = 19
        Me.Label14.Text = "Вибрати диск для збереження звіту"
        '
        'Timer3
        '
        Me.Timer3.Interval = 12000
        '
        'Timer8
        '
        Me.Timer8.Interval = 60000
        '
        'Timer2
        '
        Me.Timer2.Interval = 3600000
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.GroupBox6.Controls.Add(Me.GroupBox7)
        Me.GroupBox6.Location = New System.Drawing.Point(127, 247)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox6.Size = New System.Drawing.Size(153, 447)
        Me.GroupBox6.TabIndex = 21
        Me.GroupBox6.TabStop = False
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.White
        Me.GroupBox7.Controls.Add(Me.PictureBox7)
        Me.GroupBox7.Controls.Add(Me.PictureBox12)
        Me.GroupBox7.Controls.Add(Me.Button2)
        Me.GroupBox7.Controls.Add(Me.PictureBox9)
        Me.GroupBox7.Controls.Add(Me.PictureBox14)
        Me.GroupBox7.Controls.Add(Me.PictureBox8)
        Me.GroupBox7.Controls.Add(Me.PictureBox11)
        Me.GroupBox7.Controls.Add(Me.PictureBox15)
        Me.GroupBox7.Controls.Add(Me.PictureBox10)
        Me.GroupBox7.Location = New System.Drawing.Point(16, 25)
        Me.GroupBox7.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox7.Size = New System.Drawing.Size(121, 409)
        Me.GroupBox7.TabIndex = 14
        Me.GroupBox7.TabStop = False
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(9, 373)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(100, 28)
        Me.Button2.TabIndex = 13
        Me.Button2.Text = "Закрити"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.BackColor = System.Drawing.Color.Gainsboro
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("Times New Roman", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label2.Location = New System.Drawing.Point(304, 98)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(95, 84)
        Me.Label2.TabIndex = 27
        Me.Label2.Text = "HACCP-TRADING"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'haccp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1697, 879)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "haccp"
        Me.Text = "HACCP-TRADING"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
