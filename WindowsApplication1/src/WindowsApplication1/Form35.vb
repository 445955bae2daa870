' Browses event-log protocols stored as files under per-module, per-year folders, counts them by
' month and shows the chosen protocol in a grid while building an HTML copy for preview and
' export. Loading runs forma, which calls monia to list modules in ListBox1; selecting a module
' tallies the folder's files and lists its protocols in ListBox2; selecting a protocol reads its
' sibling files into DataGridView1 and the shared HTML string A3. The month labels call statis to
' refilter ListBox2, and PictureBox4 builds the statistics page in sapis. The export handlers
' write A3 or sapis to a temp file, a save-dialog target or moduli\monit.htm. Timer1 closes the
' form when haccp.baga35 becomes 7.
Namespace WindowsApplication1
Public Class Form35


    Public baga3 As Integer
    ''' <summary>
    ''' Cut into two-character pieces by fixed offsets in forma (0, 3, 8, 11, 14), so it must be at
    ''' least 16 characters long.
    ''' </summary>
    Private vd As String  '  дата и время
    Private nm As Integer ' номер массива
    ''' <summary>
    ''' Pieces of vd; only a_god feeds back into the form, as the year text "20" &amp; a_god in
    ''' ComboBox1.
    ''' </summary>
    Private a_god As String
    Private a_den As String
    Private a_cas As String
    Private a_min As String
    Private a_min2 As String
    ''' <summary>
    ''' Copy of ComboBox1.Text taken in forma and in the year combo handler.
    ''' </summary>
    Private papka_god As String
    ''' <summary>
    ''' Folder of the selected module and year, for example ./moduli/moduli2/mod1001/24; katalog_rab
    ''' below keeps the same value for the later file lookups.
    ''' </summary>
    Private mod3 As String
    Private katalog_rab As String
    Private instru As String 'Что фиксируется
    ''' <summary>
    ''' Fifth field of the protocol line; the grid and HTML show it only when its trimmed length is
    ''' over one character.
    ''' </summary>
    Private protolab As String 'Номер (код) документов
    ''' <summary>
    ''' Holds a bare file name at first; ListBox2_SelectedIndexChanged turns it into a full path,
    ''' which Button4_Click then appends to.
    ''' </summary>
    Private vibor3r As String  'акт оценки
    ''' <summary>
    ''' Holds a bare .n file name at first, then the full path inside katalog_rab.
    ''' </summary>
    Private vibor3n As String  'неполадки
    ''' <summary>
    ''' Full path of the selected protocol's .holod file, passed to Form5 by Button1_Click.
    ''' </summary>
    Private holod As String   'показания
    Public holod_file As String
    ''' <summary>
    ''' Maps a ListBox1 index to its module number (1001 to 2000) as text; monia fills it in step
    ''' with ListBox1, so index i of one matches index i of the other.
    ''' </summary>
    Private Masif(1000) As String
    ''' <summary>
    ''' Number of Masif slots filled by the last monia run.
    ''' </summary>
    Private numasif As Integer
    ''' <summary>
    ''' 1 when the selected protocol has a .n file, else 0; monia declares its own local sss, so it
    ''' leaves this field alone.
    ''' </summary>
    Private sss As Integer
    ''' <summary>
    ''' One Form5 instance reused for every Button1 click.
    ''' </summary>
    Public f5 As New Form5
    Private L1, L2, L3 As String  ' название журнала 1,2,3
    ''' <summary>
    ''' L15 gets the .r text or a fixed message; Ln gets the .n text; L17 and L18 are the seventh
    ''' and eighth protocol fields, shown as one label/value row.
    ''' </summary>
    Private L9, L13, L15, L17, L18, Ln As String
    ''' <summary>
    ''' 1 only when both the .n and .r files exist and L15 was read from the .r file; it selects
    ''' whether section 2 is added.
    ''' </summary>
    Private L15_pusk As Integer
    ''' <summary>
    ''' 1 when the .n file exists; combined with the .r file's existence to decide nn3.
    ''' </summary>
    Private sufric As Integer
    Public f7 As New Form7
    ''' <summary>
    ''' Month filter for statis: 1 to 12 picks one month, 13 lists every protocol.
    ''' </summary>
    Private Mes As Integer

    '-----------Переменные для формирования протокола  ----------
    Private kolon1, kolon2, fr1, fr0, fr01, fr2 As String
    ''' <summary>
    ''' HTML row fragments set in forma: frp* for the title row, fro* for body rows of height 36,
    ''' both split 28% / 72%.
    ''' </summary>
    Private frp1, frp2, frp3, fro1, fro2, fro3 As String
    ''' <summary>
    ''' tb1 to tb9 start as "--------" and are replaced with the selected protocol's values; tb1
    ''' later gives the default save name.
    ''' </summary>
    Private detal, tb1, tb2, tb3, tb4, tb5, tb6, tb7, tb8, tb9, tb10 As String
    ''' <summary>
    ''' Temp file path written by doc or PictureBox7_Click and opened in Word.
    ''' </summary>
    Private filename_tmp As String

    ''' <summary>
    ''' Masif2, Masif3 and Masif4 collect the paths of the .haccp, .n and .r files that pass the
    ''' obnul threshold; all five lists are cleared on each module selection.
    ''' </summary>
    Private Masif3 As New List(Of String)()
    Private Masif2 As New List(Of String)()
    Private Masif4 As New List(Of String)()
    Private Masif5 As New List(Of String)()
    Private Masif6 As New List(Of String)()
    ''' <summary>
    ''' Threshold read by obnulfile: a file is listed only when the number in its name is greater
    ''' than this; 0 when obnul.haccp is missing.
    ''' </summary>
    Public obnul As Long
    ''' <summary>
    ''' Numeric value of the current file name, compared with obnul.
    ''' </summary>
    Private datfil As Long

    '-------------------------------------------------------------
    Private AO, A3, sapis As String
    ''' <summary>
    ''' Text compared as a number; when above 0 it replaces the module chosen in ListBox1 and
    ''' ListBox1 is hidden.
    ''' </summary>
    Public akt_vibor As String
    ''' <summary>
    ''' Text compared as a number; above 0 shows Button6, and 206 makes Button6 call back into haccp
    ''' before closing.
    ''' </summary>
    Public woswr_vibor As String



    ''' <summary>
    ''' Load order: show or hide controls from the public selectors, set shared settings, optionally
    ''' run the update dialog, then forma fills the lists.
    ''' </summary>
    Private Sub Form35_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Both selectors are strings compared with 0, so they must be set to numeric text before
        ' the form loads to take effect.
        If woswr_vibor > 0 Then
            Button6.Visible = True
        Else
            Button6.Visible = False
        End If
        If akt_vibor > 0 Then ListBox1.Visible = False
        ' S_vkl is read from setvkl.haccp; Val gives 0 for text that does not start with a number,
        ' which leaves the update step off.
        S_katalog = "moduli\moduli2"
        S_prefix = "mod"
        S_koren = 1000
        S_vkl = 0  'Флаг  вкл 1/"выкл" 0
        'Читаем настройку из файла 
        If My.Computer.FileSystem.FileExists("moduli\setvkl.haccp") Then
            S_vkl = Val(My.Computer.FileSystem.ReadAllText("moduli\setvkl.haccp"))
        End If

        If S_vkl = 1 Then
            ' obnov shows Form66 modally, so forma and the lists run only after that dialog
            ' closes.
            obnov()
        End If
        forma()
    End Sub


    ''' <summary>
    ''' Lays out the form, locks related controls on haccp, loads the HTML templates and fills the
    ''' module list; the cascade of selection events that follows fills ListBox2 and the grid.
    ''' </summary>
    Public Sub forma()

        ' Panel7 hosts the WebBrowser preview; it covers the form from the origin but stays hidden
        ' until a preview picture is clicked.
        Panel7.Location = New Point(0, 0)
        Panel7.Size = New Size(888, 752)
        Panel7.Visible = False

        Me.WindowState = FormWindowState.Maximized
        haccp.Timer1.Start()
        ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList ' Запрет вводить значения в комбобокс
        haccp.Label12.Text = "Результати процесуального моніторингу"
        haccp.РезультатыПротоколированияСобытийToolStripMenuItem.Enabled = False 'запрет входа в форму 35
        haccp.GroupBox3.Visible = True ' открытие панели выбора документов
        haccp.Panel1.Size = New Size(0, 0)
        ' Timer1 polls haccp.baga35 so the form can be closed from haccp.
        Timer1.Start()
        ' The threshold must be loaded before monia's cascade lists any files.
        obnulfile()       ' Обнуление выборки

        haccp.PictureBox9.Enabled = False   'запрет кнопки  обновление
        haccp.ToolStripButton17.Enabled = False


        '----------Строка для формирования документов --------------------------
        tb1 = "--------"
        tb2 = "--------"
        tb3 = "--------"
        tb4 = "--------"
        tb5 = "--------"
        tb6 = "--------"
        tb7 = "--------"
        tb8 = "--------"
        tb9 = "--------"

        '------------------------------ Строка для формирования таблиц  --------------

        kolon1 = My.Computer.FileSystem.ReadAllText("./moduli/moduli2/protokol/1kolon.txt")
        kolon2 = My.Computer.FileSystem.ReadAllText("./moduli/moduli2/protokol/2kolon.txt")
        fr0 = My.Computer.FileSystem.ReadAllText("./moduli/moduli2/protokol/fr0.txt")
        fr01 = My.Computer.FileSystem.ReadAllText("./moduli/moduli2/protokol/fr01.txt")
        fr1 = fr0 & kolon1 & haccp.Licensia & kolon2 & fr01
        fr2 = My.Computer.FileSystem.ReadAllText("./moduli/moduli2/protokol/fr2.txt")


        frp1 = "<tr> <td width='28%'><b><font face='Times New Roman, Times, serif' size='2'>"
        frp2 = "</font></b></td><td width='72%'><font size='2' face='Times New Roman, Times, serif'>"
        frp3 = "</font></td></tr>"

        fro1 = " <tr><td width='28%' height='36'><b><font face='Times New Roman, Times, serif' size='2'>"
        fro2 = "</font></b></td><td width='72%' height='36'><font size='2' face='Times New Roman, Times, serif'>"
        fro3 = "</font></td></tr>"
        '------------------------------------------------------------------

        numasif = 0
        ' Taken before the year text is overwritten below, so it holds the combo's earlier text.
        papka_god = ComboBox1.Text
        vd = Module1.Data_cas()
        ' Only a_god is used afterwards: its two characters become the year shown in ComboBox1.
        a_god = vd.Substring(8, 2)
        a_den = vd.Substring(3, 2)
        a_cas = vd.Substring(0, 2)
        a_min = vd.Substring(11, 2)
        a_min2 = vd.Substring(14, 2)
        ComboBox1.Text = "20" & a_god
        ' monia is called here whether or not the assignment above selected a combo item; it
        ' selects the first module, which loads that module's protocols.
        monia() 'Подгрузка ходов в меню
        DataGridView1.DefaultCellStyle.WrapMode = DataGridViewTriState.True
        ' GroupBox4 is hidden by a zero size rather than Visible; Button2_Click gives it its real
        ' size.
        GroupBox4.Size = New Size(0, 0) ' закрыли панель для ведения нового значения 

    End Sub

   
    ''' <summary>
    ''' Rebuilds ListBox2 and the month counts for the selected module and year; only .haccp files
    ''' reach the list and the LabelB month labels.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged

        ' GroupBox3 stays disabled until ListBox2_SelectedIndexChanged finds a protocol name
        ' longer than six characters.
        GroupBox3.Enabled = False
        ' Re-reads the threshold so edits to obnul.haccp apply on each module selection.
        obnulfile()
        '----------Очищаем списки выборки -----------------------------------------------------------------------
        Masif3.Clear() ' хранение хода
        Masif2.Clear() ' хранение имение журнала
        Masif4.Clear() 'хранение имени решение по смене на начало работы
        Masif5.Clear() 'список составителей
        Masif6.Clear() 'Список и,менен моделей обозначения
        '-----------Очищаем таблицы обнуляем счетчики  ----------------------------
        Dim mass1 As String ' путь к файлу для поиска
        Dim nm2 As Integer
        Dim nm3 As String
        Dim mesac, ttt As Integer
        Dim mes0, mes1, mes2, mes3, mes4, mes5, mes6, mes7, mes8, mes9, mes10, mes11, mes12 As Integer
        '---------------------------------------------
        Dim mes0n, mes1n, mes2n, mes3n, mes4n, mes5n, mes6n, mes7n, mes8n, mes9n, mes10n, mes11n, mes12n As Integer
        Dim mes0r, mes1r, mes2r, mes3r, mes4r, mes5r, mes6r, mes7r, mes8r, mes9r, mes10r, mes11r, mes12r As Integer
        Dim ttt1, ttt2, ttt3, ttt4 As Integer
        '----------------------------------
        mes0 = 0
        mes1 = 0
        mes2 = 0
        mes3 = 0
        mes4 = 0
        mes5 = 0
        mes6 = 0
        mes7 = 0
        mes8 = 0
        mes9 = 0
        mes10 = 0
        mes11 = 0
        mes12 = 0
        '--------
        mes0n = 0
        mes1n = 0
        mes2n = 0
        mes3n = 0
        mes4n = 0
        mes5n = 0
        mes6n = 0
        mes7n = 0
        mes8n = 0
        mes9n = 0

        mes10n = 0
        mes11n = 0
        mes12n = 0
        '-----------------
        mes0r = 0
        mes1r = 0
        mes2r = 0
        mes3r = 0
        mes4r = 0
        mes5r = 0
        mes6r = 0
        mes7r = 0
        mes8r = 0
        mes9r = 0
        mes10r = 0
        mes11r = 0
        mes12r = 0
        '--------------
        ttt1 = 0
        ttt2 = 0
        ttt3 = 0
        ttt4 = 0
        ttt = 0
        '---------------  название{ журнала} и файла?-------------
        Dim n5, n6, n7, n8, n9 As String
        n6 = ""
        n7 = ""
        n8 = ""
        n9 = ""
        ' Resetting the label and lists before the early exit keeps stale entries from staying on
        ' screen.
        Label4.Text = "0"
        ListBox2.Items.Clear()
        DataGridView1.Rows.Clear()
        L1 = ""
        L2 = ""
        instru = ""
        L3 = ""
        protolab = ""
        L9 = ""
        '--------------Выбираем массив документов дата назва журналу файла рейтинг----------------------------------------




        '----------Принимаем значеие из иден 
        If ListBox1.SelectedIndex < 0 Then Exit Sub
        nm2 = Masif(ListBox1.SelectedIndex)
        ' The public selector overrides the list choice, which matters when ListBox1 is hidden.
        If akt_vibor > 0 Then nm2 = akt_vibor


        nm3 = ComboBox1.Text
        ' The year text is converted to a number and back, so "2024" becomes "24"; ComboBox1 must
        ' hold a numeric year for this conversion.
        nm3 = nm3 - 2000


        '---------------------------------
        mod3 = "./moduli/moduli2/mod" & nm2 & "/" & nm3  ' назва папки з журналами 
        katalog_rab = mod3
        Dim folderExists As Boolean

        folderExists = My.Computer.FileSystem.DirectoryExists(mod3)
        If folderExists Then
            Dim spisok As System.Collections.ObjectModel.ReadOnlyCollection(Of String) = My.Computer.FileSystem.GetFiles( _
            mod3, FileIO.SearchOption.SearchAllSubDirectories, "*.haccp")    ' назва файла с Журналами
            ListBox2.Items.Clear()
            For Each foundFile As String In spisok
                mass1 = foundFile
                nm3 = My.Computer.FileSystem.GetName(mass1)

                ' Example: 2405151230.haccp gives 2405151230; with obnul 2405000000 it is listed,
                ' with obnul 2406000000 it is skipped.
                datfil = Val(nm3.Replace(".haccp", ""))
                If datfil > obnul Then
                    Masif2.Add(mass1) 'Записываем содержание Журнала
                    '-------Обобщение месяца -------
                    n5 = nm3.Substring(4, 2)
                    n7 = nm3.Substring(2, 2)
                    n6 = nm3.Substring(0, 2)
                    n8 = nm3.Substring(6, 2)
                    n9 = nm3.Substring(8, 2)


                    '-------Обобщение месяца -------
                    mesac = Val(n7)
                    If mesac = 1 Then mes0 = mes0 + 1   'выбираем журналы январь
                    If mesac = 2 Then mes1 = mes1 + 1   'выбираем журналы всех месяцев
                    If mesac = 3 Then mes2 = mes2 + 1
                    If mesac = 4 Then mes3 = mes3 + 1
                    If mesac = 5 Then mes4 = mes4 + 1
                    If mesac = 6 Then mes5 = mes5 + 1
                    If mesac = 7 Then mes6 = mes6 + 1
                    If mesac = 8 Then mes7 = mes7 + 1
                    If mesac = 9 Then mes8 = mes8 + 1
                    If mesac = 10 Then mes9 = mes9 + 1
                    If mesac = 11 Then mes10 = mes10 + 1
                    If mesac = 12 Then mes11 = mes11 + 1
                    Dim s_cl As String
                    ' Example: 2405151230 shows as "15.05.24    в 12:30";
                    ' ListBox2_SelectedIndexChanged and statis depend on this exact layout to
                    ' rebuild the file name.
                    s_cl = n5 & "." & n7 & "." & n6 & "    в " & n8 & ":" & n9
                    ListBox2.Items.Add(s_cl)


                    ' spisok.Count is the number of .haccp files the search returned, including
                    ' those skipped by the threshold.
                    Label4.Text = spisok.Count
                    ' Selecting the first entry runs ListBox2_SelectedIndexChanged, which relies
                    ' on katalog_rab having already been set above.
                    If spisok.Count > -1 Then ListBox2.SelectedIndex = 0
                End If

            Next
            '---------------------Выбираем Объекты стиму-----------------------------------

            For Each foundFile As String In My.Computer.FileSystem.GetFiles( _
            mod3, FileIO.SearchOption.SearchAllSubDirectories, "*.n")    ' список объектов---------------

                mass1 = foundFile
                nm3 = My.Computer.FileSystem.GetName(mass1)

                datfil = Val(nm3.Replace(".n", ""))
                If datfil > obnul Then
                    Masif3.Add(mass1)


                    n9 = nm3.Substring(2, 2)
                    ttt = Val(n9)
                    If ttt = 1 Then mes0n = mes0n + 1   'выбираем журналы январь ------------
                    If ttt = 2 Then mes1n = mes1n + 1   'выбираем журналы -----------------
                    If ttt = 3 Then mes2n = mes2n + 1
                    If ttt = 4 Then mes3n = mes3n + 1
                    If ttt = 5 Then mes4n = mes4n + 1
                    If ttt = 6 Then mes5n = mes5n + 1
                    If ttt = 7 Then mes6n = mes6n + 1
                    If ttt = 8 Then mes7n = mes7n + 1
                    If ttt = 9 Then mes8n = mes8n + 1
                    If ttt = 10 Then mes9n = mes9n + 1
                    If ttt = 11 Then mes10n = mes10n + 1
                    If ttt = 12 Then mes11n = mes11n + 1

                    '--------------------------------------------------
                End If
            Next
            '-------------------------------- Подсчет записей по рабочим файлам -------------------------------------
            For Each foundFile As String In My.Computer.FileSystem.GetFiles( _
            mod3, FileIO.SearchOption.SearchAllSubDirectories, "*.r")    ' список объектов работы 

                mass1 = foundFile
                nm3 = My.Computer.FileSystem.GetName(mass1)


                datfil = Val(nm3.Replace(".r", ""))
                If datfil > obnul Then
                    Masif4.Add(mass1)
                    n9 = nm3.Substring(2, 2)
                    ttt3 = Val(n9)
                    If ttt3 = 1 Then mes0r = mes0r + 1   'выбираем журналы январь------------------
                    If ttt3 = 2 Then mes1r = mes1r + 1   'выбираем журналы всех месяцев
                    If ttt3 = 3 Then mes2r = mes2r + 1
                    If ttt3 = 4 Then mes3r = mes3r + 1
                    If ttt3 = 5 Then mes4r = mes4r + 1
                    If ttt3 = 6 Then mes5r = mes5r + 1
                    If ttt3 = 7 Then mes6r = mes6r + 1
                    If ttt3 = 8 Then mes7r = mes7r + 1
                    If ttt3 = 9 Then mes8r = mes8r + 1
                    If ttt3 = 10 Then mes9r = mes9r + 1
                    If ttt3 = 11 Then mes10r = mes10r + 1
                    If ttt3 = 12 Then mes11r = mes11r + 1

                    '--------------------------------------------------
                End If
            Next
        Else : nm3 = ""
        End If
        ' Zero counts show as empty text instead of "0".
        LabelB1.Text = mes0
        If mes0 = 0 Then LabelB1.Text = ""
        LabelB2.Text = mes1
        If mes1 = 0 Then LabelB2.Text = ""
        LabelB3.Text = mes2
        If mes2 = 0 Then LabelB3.Text = ""
        LabelB4.Text = mes3
        If mes3 = 0 Then LabelB4.Text = ""
        LabelB5.Text = mes4
        If mes4 = 0 Then LabelB5.Text = ""
        LabelB6.Text = mes5
        If mes5 = 0 Then LabelB6.Text = ""
        LabelB7.Text = mes6
        If mes6 = 0 Then LabelB7.Text = ""
        LabelB8.Text = mes7
        If mes7 = 0 Then LabelB8.Text = ""
        LabelB9.Text = mes8
        If mes8 = 0 Then LabelB9.Text = ""
        LabelB10.Text = mes9
        If mes9 = 0 Then LabelB10.Text = ""
        LabelB11.Text = mes10
        If mes10 = 0 Then LabelB11.Text = ""
        LabelB12.Text = mes11
        If mes11 = 0 Then LabelB12.Text = ""
        '------------Общее количество ---------------------
        ttt2 = mes0 + mes1 + mes2 + mes3 + mes4 + mes5 + mes6 + mes7 + mes8 + mes9 + mes10 + mes11
        '----------тай небыло общего количества-------
        LabelB13.Text = ttt2
        If ttt2 = 0 Then LabelB13.Text = ""

    End Sub


    ''' <summary>
    ''' A year change rebuilds the module list and, through it, the protocol list.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        papka_god = ComboBox1.Text
        monia()
    End Sub
    ''' <summary>
    ''' Probes module folders mod1001 to mod2000 for protocol.haccp and lists each found file's text
    ''' as a module title.
    ''' </summary>
    Public Sub monia()

        Dim mass1 As String ' путь к файлу для поиска
        Dim nm2 As String
        numasif = 0

        ListBox1.Items.Clear()
        ListBox2.Items.Clear()
        Dim folderExists As Boolean

        'мод
        For ii = 1 To 1000
            ' nm2 is text, so 1000 + ii becomes "1001" up to "2000" in the path.
            nm2 = 1000 + ii
            mass1 = "./moduli/moduli2/mod" & nm2 & "/protokol.haccp"
            folderExists = My.Computer.FileSystem.FileExists(mass1)
            If folderExists Then
                Dim sss As String = My.Computer.FileSystem.ReadAllText(mass1)
                ListBox1.Items.Add(sss)
                ' Masif and ListBox1 are appended together, keeping their indexes aligned.
                Masif(numasif) = nm2
                numasif = numasif + 1

            End If


        Next
        ' With no module ListBox1 stays empty and nothing is selected.
        If ListBox1.Items.Count > 0 Then ListBox1.SelectedIndex = 0


    End Sub

    ''' <summary>
    ''' Loads one protocol: rebuilds its file name from the list text, reads its fields and sibling
    ''' files, fills the grid and builds A3; the export and preview handlers use whatever A3 this
    ''' leaves.
    ''' </summary>
    Private Sub ListBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox2.SelectedIndexChanged

        GroupBox3.Enabled = False
        obnulfile()
        Dim nn4, nn5, nn6, nn7, nn8, detal_fil As String
        Dim nn3, nn9, L5, L7, L11, L12, L14, L16, L0 As Integer
        Dim Labl_mas() As String
        Dim fol1, fol2r, fol2v, fol2n, fol2holod As Boolean
        Dim fil_v4, txt1, txt2 As String
        ' Requires a selected item; the list text is parsed back into the file name.
        Dim nn2i As Integer = ListBox2.SelectedIndex()

        fil_v4 = ListBox2.Items(nn2i)
        ' Example: "15.05.24    в 12:30" loses dots, colon and the separator to give "1505241230",
        ' which is reordered below into "2405151230".
        fil_v4 = fil_v4.Replace(".", "")
        fil_v4 = fil_v4.Replace(":", "")
        fil_v4 = fil_v4.Replace("    в ", "")
        nn7 = fil_v4.Substring(0, 2)
        nn5 = fil_v4.Substring(2, 2)
        nn4 = fil_v4.Substring(4, 2)
        nn6 = fil_v4.Substring(6, 2)
        nn8 = fil_v4.Substring(8, 2)
        fil_v4 = nn4 & nn5 & nn7 & nn6 & nn8 & ".haccp"
        ' The .n, .r, .holod and .detal files share the protocol's base name in katalog_rab.
        vibor3n = nn4 & nn5 & nn7 & nn6 & nn8 & ".n"
        vibor3r = nn4 & nn5 & nn7 & nn6 & nn8 & ".r"
        holod = nn4 & nn5 & nn7 & nn6 & nn8 & ".holod"
        detal_fil = nn4 & nn5 & nn7 & nn6 & nn8 & ".detal"
        nn3 = 0 ' явл A2 эталоном?
        L15_pusk = 0


        L1 = ""
        L2 = ""
        L3 = ""
        L9 = ""
        L13 = ""
        L15 = ""
        Ln = ""


        ' The optional .detal text is prefixed with a line break and later appended to the
        ' protocol name.
        txt2 = katalog_rab & "/" & detal_fil
        fol2n = My.Computer.FileSystem.FileExists(txt2)
        If fol2n Then
            detal = My.Computer.FileSystem.ReadAllText(txt2)
            detal = vbCrLf & detal
        Else
            detal = ""
        End If
        '______________________________________________________
        txt1 = katalog_rab & "/" & fil_v4
        Dim File_razdel1, File_razdel2, File_razdel3, symbo_raz As String
        ' Field separator of the protocol file; each line must yield at least eight fields, and
        ' when the file has several lines the last one wins.
        symbo_raz = "#12131415161718#" 'Место разделения таблицы
        fol1 = My.Computer.FileSystem.FileExists(txt1)
        If fol1 Then   ' Проверяем наличие выбранного файла
            'открываем файл, из которого берем таблицу
            Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(txt1)
                MyReader.SetDelimiters(symbo_raz)
                While Not MyReader.EndOfData
                    Labl_mas = MyReader.ReadFields()
                    L1 = Labl_mas(0)
                    L1 = L1.Replace("<br>", vbCrLf)
                    L2 = Labl_mas(1)
                    L2 = L2.Replace("<br>", vbCrLf)
                    instru = Labl_mas(2)
                    instru = instru.Replace("<br>", vbCrLf)
                    L3 = Labl_mas(3)
                    protolab = Labl_mas(4)
                    protolab = protolab.Replace("<br>", vbCrLf)
                    L9 = Labl_mas(5)
                    L9 = L9.Replace("<br>", vbCrLf)
                    L17 = Labl_mas(6)
                    L18 = Labl_mas(7)


                End While
            End Using
        Else
            ' A missing protocol file empties the list and blanks every field, so the grid shows
            ' empty rows.
            ListBox2.Items.Clear()
            L1 = ""
            L2 = ""
            instru = ""
            L3 = ""
            protolab = ""
            L9 = ""

        End If
        '---------Проверка наличия файла Выбора documenti
        vibor3n = katalog_rab & "/" & vibor3n  'Актуальное состояние
        fol2v = My.Computer.FileSystem.FileExists(vibor3n)
        If fol2v Then

            sufric = 1
            L13 = ""
            sss = 1
        Else
            sss = 0
            sufric = 0
            L13 = ""

        End If
        vibor3r = katalog_rab & "/" & vibor3r
        holod = katalog_rab & "/" & holod
        fol2r = My.Computer.FileSystem.FileExists(vibor3r)
        ' nn3 is 1 only when the .n file exists and the .r file does not; it marks a nonconformity
        ' still waiting for a decision.
        If sufric = 1 Then
            If fol2r Then
                nn3 = 0  ' A2 не является эталоном
            Else
                nn3 = 1 ' A2 является эталоном
            End If
        Else
            nn3 = 0
        End If
        ' As in Form15: the decision button only for a nonconformity without a decision, the
        ' measurement table only when a .holod file exists.
        If nn3 = 1 Then Button2.Size = New Size(297, 23) Else Button2.Size = New Size(0, 0)
        If My.Computer.FileSystem.FileExists(holod) Then Button1.Size = New Size(217, 23) Else Button1.Size = New Size(0, 0)
        ' With both files L15 gets the .r text; with .n but no .r, L15 stays empty and section 2
        ' is skipped; without .n the fixed message is stored but not shown, since L15_pusk is 0.
        If fol2v Then
            If fol2r Then
                L15 = My.Computer.FileSystem.ReadAllText(vibor3r)
                L15_pusk = 1
            End If
        Else
            L15_pusk = 0
            L15 = "Невідповідність не зафіксовано"

        End If

        '----------Очищаем прошлое------------------------------------------------------

        AO = ""
        A3 = ""
        DataGridView1.Rows.Clear()

        '-------A0 Заголовок---------------------------------
        DataGridView1.Rows.Add("Протоколювання подій №", fil_v4)
        ' AO combines the document header with the protocol-number title row.
        AO = fr1 & frp1 & "Протокол №" & frp2 & fil_v4 & frp3

        'Строки для окна документы
        f5.nnn_file = fil_v4
        tb1 = fil_v4

        '--------------- А1 ----------

        tb10 = L1 & "<br>" & detal
        L1 = L1 & detal
        DataGridView1.Rows.Add("Найменування:", L1)

        A3 = AO & fro1 & "Найменування:" & fro2 & tb10 & fro3
        tb2 = L1
        '---------------------

        '----------------- А2 -----------------

        DataGridView1.Rows.Add("Дата і час проведення:", L2)
        A3 = A3 & fro1 & "Дата і час проведення:" & fro2 & L2 & fro3
        tb3 = L2

        '--------------------------------------------------

        DataGridView1.Rows.Add("Хто складав протокол:", L9)

        A3 = A3 & fro1 & "Хто складав протокол:" & fro2 & L9 & fro3
        tb4 = L9

        DataGridView1.Rows.Add("Что фиксируется:", instru)

        A3 = A3 & fro1 & "Що фіксується:" & fro2 & instru & fro3
        tb5 = instru

        ' An empty or one-character code hides both this row and the L17/L18 row.
        protolab = Trim(protolab)
        nn9 = protolab.Length
        If nn9 > 1 Then
            DataGridView1.Rows.Add("Номер (код) файлу (папки), де зберігається відповідний пакет документів на паперових носіях:", protolab)

            A3 = A3 & fro1 & "Номер (код) файлу (папки), де зберігається відповідний пакет документів на паперових носіях:" & fro2 & protolab & fro3
            tb6 = protolab
            DataGridView1.Rows.Add(L17, L18)
            A3 = A3 & fro1 & L17 & fro2 & L18 & fro3
        End If

        ' L13 was reset to empty above, so this adds a blank spacer row to the grid only.
        DataGridView1.Rows.Add(" ", L13)

        tb7 = L13

        ' Rechecks the .n file and shows its text as section 1; CRLF becomes a double "<br>" in
        ' the HTML.
        fol2v = My.Computer.FileSystem.FileExists(vibor3n)  'Проверяем наличие файла с актуальной печатью
        If fol2v Then
            Ln = My.Computer.FileSystem.ReadAllText(vibor3n)
            DataGridView1.Rows.Add("Розділ № 1:", Ln)
            '-------------------Формирование протокола № 1
            txt1 = Replace(Ln, vbCrLf, "<br><br>")
            A3 = A3 & fro1 & "Розділ № 1:" & fro2 & txt1 & fro3
            tb8 = Ln

        End If

        ' Section 2 shows the .r text; otherwise a pending nonconformity gets an explicit "no
        ' decision" row.
        If L15_pusk = 1 Then
            DataGridView1.Rows.Add("Раздел № 2:", L15)
            '-------------------Формирование протокола № 2
            txt1 = Replace(L15, vbCrLf, "<br><br>")
            A3 = A3 & fro1 & "Розділ № 2:" & fro2 & txt1 & fro3
            tb9 = L15

        Else
            If nn3 = 1 Then
                DataGridView1.Rows.Add("Рішення по невідповідності:", "Немає рішення по невідповідності")
                A3 = A3 & fro1 & "Рішення по невідповідності:" & fro2 & "Немає рішення по невідповідності" & fro3
            End If

        End If

        '---------------------

        A3 = A3 & "</table>" & "<br>" & fr2


        nn9 = Trim(tb1).Length
        ' GroupBox3 is enabled again only when tb1 holds a name longer than six characters after
        ' trimming.
        If nn9 > 6 Then
            GroupBox3.Enabled = True
        End If

    End Sub

    Private Sub ToolTip1_Popup(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PopupEventArgs)

    End Sub

    ''' <summary>
    ''' Opens Form5 modally with the .holod path, the protocol name, its date text and its number;
    ''' the check repeats the one that sized Button1.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim folderExists As Boolean
        folderExists = My.Computer.FileSystem.FileExists(holod)
        If folderExists Then

            f5.Label2.Text = tb2
            f5.holod_file = holod
            f5.WindowState = FormWindowState.Normal
            f5.Label1.Text = "Зафиксированные показания приборов " & tb3 & " № " & tb1

            f5.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Refills ListBox2 for the current module and year, keeping only protocols whose month equals
    ''' Mes, or every protocol when Mes is 13; this path does not apply the obnul threshold.
    ''' </summary>
    Public Sub statis()
        Dim mass1, nm3, nm3o As String
        Dim nm2 As Integer
        Dim mesac As Integer
        Dim folderExists As Boolean


        '----------Принимаем значеие из иден 
        nm2 = Masif(ListBox1.SelectedIndex)
        If akt_vibor > 0 Then nm2 = akt_vibor
        nm3 = ComboBox1.Text

        nm3 = nm3 - 2000

        '---------------------------------
        mod3 = "./moduli/moduli2/mod" & nm2 & "/" & nm3 ' назва папки з журналами 
        katalog_rab = mod3
        folderExists = My.Computer.FileSystem.DirectoryExists(mod3)
        ListBox2.Items.Clear()
        ' For a single month Label4 restarts at 0 and then counts the matches; for 13 it keeps the
        ' earlier total.
        If Mes <> 13 Then Label4.Text = "0"
        If folderExists Then
            Dim n6, n7, n8, n9 As String
            Dim spisok As System.Collections.ObjectModel.ReadOnlyCollection(Of String) = My.Computer.FileSystem.GetFiles( _
        mod3, FileIO.SearchOption.SearchAllSubDirectories, "*.haccp")    ' назва файла с Журналами
            For Each foundFile As String In spisok
                mass1 = foundFile
                nm3o = My.Computer.FileSystem.GetName(mass1)
                n9 = nm3o.Substring(4, 2)
                n7 = nm3o.Substring(2, 2)
                n6 = nm3o.Substring(0, 2)
                n8 = nm3o.Substring(6, 2)
                ' nm3 is reused here for the two minute digits.
                nm3 = nm3o.Substring(8, 2)
                mesac = Val(n7)
                Dim s_cl As String
                s_cl = n9 & "." & n7 & "." & n6 & "    в " & n8 & ":" & nm3
                If mesac = Me.Mes Then
                    ListBox2.Items.Add(s_cl)
                    Label4.Text = ListBox2.Items.Count
                End If
                ' For Mes 13 each file is added; no month equals 13, so the branch above never
                ' adds the same file twice.
                If Mes = 13 Then ListBox2.Items.Add(s_cl)
                ' Selecting the first entry loads that protocol into the grid and A3.
                If ListBox2.Items.Count > 0 Then ListBox2.SelectedIndex = 0
            Next
        Else : nm3o = ""
        End If
    End Sub

    ''' <summary>
    ''' LabelA1 to LabelA12 each set their month number and call statis; LabelA13 sets 13 to list
    ''' every protocol.
    ''' </summary>
    Private Sub LabelA1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelA1.Click
        Me.Mes = 1
        statis()

    End Sub

    Private Sub LabelA2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelA2.Click
        Me.Mes = 2
        statis()
    End Sub

    Private Sub LabelA3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelA3.Click
        Me.Mes = 3
        statis()
    End Sub

   

    Private Sub LabelA4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelA4.Click
        Me.Mes = 4
        statis()
    End Sub

    Private Sub LabelA5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelA5.Click
        Me.Mes = 5
        statis()
    End Sub

    Private Sub LabelA6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelA6.Click
        Me.Mes = 6
        statis()
    End Sub

    Private Sub LabelA7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelA7.Click
        Me.Mes = 7
        statis()
    End Sub

    Private Sub LabelA8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelA8.Click
        Me.Mes = 8
        statis()
    End Sub

    Private Sub LabelA9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelA9.Click
        Me.Mes = 9
        statis()
    End Sub

    Private Sub LabelA10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelA10.Click
        Me.Mes = 10
        statis()
    End Sub

    Private Sub LabelA11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelA11.Click
        Me.Mes = 11
        statis()
    End Sub

    Private Sub LabelA12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelA12.Click
        Me.Mes = 12
        statis()
    End Sub

    Private Sub LabelA13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelA13.Click
        Me.Mes = 13
        statis()

    End Sub
  
    ''' <summary>
    ''' Writes the current A3 HTML to a new temp file whose path stays in filename_tmp for Word to
    ''' open.
    ''' </summary>
    Public Sub doc()

        Dim html_text As String ' кусок строки 3
        html_text = A3
        filename_tmp = My.Computer.FileSystem.GetTempFileName() 'имя файла

        My.Computer.FileSystem.WriteAllText(filename_tmp, html_text, False) ' записали

    End Sub

    ''' <summary>
    ''' Example: tb1 "2405151230.haccp" gives the default name "2405151230_haccp.doc"; the saved
    ''' content is the HTML text of A3.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Dim filename As String
        filename = tb1.Replace(".", "_")
        SaveFileDialog1.FileName = filename & ".doc"
        SaveFileDialog1.DefaultExt = ".doc"
        SaveFileDialog1.Filter = "(*.doc)|*.doc"
        SaveFileDialog1.ShowDialog()
    End Sub

    

    Private Sub SaveFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk
      

        ' Runs only when the user confirms the dialog, and overwrites the chosen file with A3.
        My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, A3, False)

    End Sub

  
    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        Dim word As Object
        ' haccp is taken off TopMost and un-maximized so Word's window can come to the front.
        haccp.TopMost = False
        haccp.WindowState = FormWindowState.Normal
        doc()

        word = CreateObject("Word.Application")
        word.Visible = True
        word.Documents.Open(filename_tmp)

    End Sub

    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        MessageBox.Show("Для того щоб роздрукувати документ, його потрібно спочатку відкрити в текстовому редакторі Microsoft Word. Для цього клікніть сусідній значок -W-, далі для виклику друку використовуйте інтерфейс Microsoft Word.", "Як роздрукувати протокол.")

    End Sub

    ''' <summary>
    ''' Loads the listing threshold from obnul.haccp, defaulting to 0 when the file is missing.
    ''' </summary>
    Public Sub obnulfile()
        obnul = 0
        Dim folderExists As Boolean
        folderExists = My.Computer.FileSystem.FileExists("./moduli/obnul.haccp")
        If folderExists Then
            ' Assigning the text to a Long converts it, so the file must hold only a number.
            obnul = My.Computer.FileSystem.ReadAllText("./moduli/obnul.haccp") 'Читаем минуты\
            ' Trim returns text, which is converted back to Long on assignment.
            obnul = Trim(obnul)
        End If


    End Sub

    ''' <summary>
    ''' Polled while the form is open; when haccp sets baga35 to 7 the timer stops, haccp's refresh
    ''' picture is enabled again and this form closes.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If haccp.baga35 = 7 Then
            Timer1.Stop()
            haccp.PictureBox9.Enabled = True
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Reveals the decision entry panel; Button2 has a size only for a nonconformity without a
    ''' decision.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        '----------Обеспечиваем возможность ручного ввода ------------------
        GroupBox4.Size = New Size(866, 176)
        GroupBox4.Location = New Point(96, 168)

    End Sub

    ''' <summary>
    ''' Stores a nonconformity decision in the .r file at vibor3r, which must already be the full
    ''' path set by ListBox2_SelectedIndexChanged.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' OK кнопка ввода рещения по несоответствию
        Dim tbs As String
        Dim s1 As Integer
        tbs = Trim(TextBox1.Text)
        ' Line breaks become spaces so one decision stays on one line of the .r file.
        tbs = tbs.Replace(vbCrLf, "  ") 'Меняем переводы строки на пробелы
        s1 = tbs.Length
        ' Decisions shorter than six characters after trimming are rejected, for example "ok".
        If s1 < 6 Then
            MessageBox.Show("Введіть рішення через невідповідність", "Повідомлення")
        Else
            ' Appends; a leading CRLF is added only when the file already exists, so the first
            ' decision has no blank line above it, and the grid shows the new text only once the
            ' protocol is selected again.
            If My.Computer.FileSystem.FileExists(vibor3r) Then tbs = vbCrLf & tbs
            My.Computer.FileSystem.WriteAllText(vibor3r, tbs, True)
            GroupBox4.Size = New Size(0, 0) ' закрыли панель для ведения нового значения 
            GroupBox4.Location = New Point(0, 0)
            TextBox1.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Cancels entry: hides the panel the same way Button4 does and drops the typed text.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        GroupBox4.Size = New Size(0, 0) ' закрыли панель для ведения нового значения 
        GroupBox4.Location = New Point(0, 0)
        TextBox1.Text = ""

    End Sub

    ''' <summary>
    ''' Hides the preview panel and restores the two preview pictures.
    ''' </summary>
    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        Panel7.Visible = False
        PictureBox6.Visible = True
        PictureBox4.Visible = True


    End Sub

    ''' <summary>
    ''' Previews the protocol: A3 is written to moduli\monit.htm and loaded into WebBrowser1 through
    ''' an absolute path built from the current directory.
    ''' </summary>
    Private Sub PictureBox6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox6.Click
        Dim html_title, html_text7 As String ' Заголовты листа
        PictureBox6.Visible = False
        PictureBox4.Visible = False
        PictureBox5.Visible = False
        PictureBox7.Visible = False
        PictureBox8.Visible = False

        html_text7 = A3
        My.Computer.FileSystem.WriteAllText("moduli\monit.htm", html_text7, False) ' записали 
        Panel7.Visible = True

        WebBrowser1.Navigate(CurDir() & "\" & "moduli\monit.htm")

    End Sub

    ''' <summary>
    ''' Builds the statistics page in sapis: one row of month headers from LabelA1-LabelA13 and one
    ''' row of counts from LabelB1-LabelB13, with the total cell shaded, then previews it.
    ''' </summary>
    Private Sub PictureBox4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        PictureBox6.Visible = False
        PictureBox4.Visible = False
        PictureBox5.Visible = True
        PictureBox7.Visible = True
        PictureBox8.Visible = True

        Dim html_text, html_text0, html_text3, html_text4, html_text5, html_text6, html_text7, html_title As String

        html_title = "<b>" & haccp.Licensia & "<br>код - " & haccp.ikod & "<br><br>" & ListBox1.SelectedItem & " " & ComboBox1.Text & " год</b><br><br>"
        ' The page declares windows-1251 so a browser or Word reads the Cyrillic labels correctly.
        html_text0 = "<html><head><title>Untitled Document</title> <META http-equiv=Content-Type content='text/html; charset=windows-1251'></head><body bgcolor='#FFFFFF' text='#000000'>" & html_title
        html_text = "<p>&nbsp;</p></body></html>"
        html_text3 = "<table width='660'border='1' cellspacing='0' bordercolor='#000000'>  "
        html_text7 = "</table>"
        html_text4 = "<tr><td>"
        html_text5 = "&nbsp;</td><td>"
        html_text6 = "</td></tr>"
        sapis = html_text0 & html_text3
        sapis = sapis & html_text4 & Label2.Text & html_text5 & LabelA1.Text & html_text5 & LabelA2.Text & html_text5 & LabelA3.Text & html_text5 & LabelA4.Text & html_text5 & LabelA5.Text & html_text5 & LabelA6.Text & html_text5 & LabelA7.Text & html_text5 & LabelA8.Text & html_text5 & LabelA9.Text & html_text5 & LabelA10.Text & html_text5 & LabelA11.Text & html_text5 & LabelA12.Text & "&nbsp;" & "<td bgcolor='#EBEBEB'>" & "&nbsp;" & LabelA13.Text & html_text6

        sapis = sapis & html_text4 & Label5.Text & html_text5 & LabelB1.Text & html_text5 & LabelB2.Text & html_text5 & LabelB3.Text & html_text5 & LabelB4.Text & html_text5 & LabelB5.Text & html_text5 & LabelB6.Text & html_text5 & LabelB7.Text & html_text5 & LabelB8.Text & html_text5 & LabelB9.Text & html_text5 & LabelB10.Text & html_text5 & LabelB11.Text & html_text5 & LabelB12.Text & "&nbsp;" & "<td bgcolor='#EBEBEB'>" & "&nbsp;" & LabelB13.Text & html_text6 & html_text7 & html_text

        My.Computer.FileSystem.WriteAllText("moduli\monit.htm", sapis, False) ' записали 
        Panel7.Visible = True

        WebBrowser1.Navigate(CurDir() & "\" & "moduli\monit.htm")


    End Sub

    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click
        MessageBox.Show("Для того щоб роздрукувати документ, його потрібно спочатку відкрити в текстовому редакторі Microsoft Word. Для цього клікніть сусідній значок -W-, далі для виклику друку використовуйте інтерфейс Microsoft Word. ", "Як роздрукувати протокол.")
    End Sub

    ''' <summary>
    ''' Opens sapis in Word through a new temp file; PictureBox7 becomes visible only in
    ''' PictureBox4_Click, so sapis is built by then.
    ''' </summary>
    Private Sub PictureBox7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox7.Click
        Dim word As Object
        Dim doc_name, html_text, txtTextBox1 As String ' Для расширения файла

        haccp.TopMost = False
        haccp.WindowState = FormWindowState.Normal
        doc_name = "текст"
        txtTextBox1 = sapis
        filename_tmp = My.Computer.FileSystem.GetTempFileName() 'имя файла
        My.Computer.FileSystem.WriteAllText(filename_tmp, txtTextBox1, False) ' записали 
        word = CreateObject("Word.Application")
        word.Visible = True
        word.Documents.Open(filename_tmp)
    End Sub

    ''' <summary>
    ''' Overwrites the chosen file with the statistics HTML when the dialog is confirmed.
    ''' </summary>
    Private Sub SaveFileDialog2_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog2.FileOk
        Dim txtTextBox1 As String
        txtTextBox1 = sapis
        My.Computer.FileSystem.WriteAllText(SaveFileDialog2.FileName, txtTextBox1, False)
    End Sub

    ''' <summary>
    ''' Offers a fixed default name for the statistics page.
    ''' </summary>
    Private Sub PictureBox8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox8.Click
        SaveFileDialog2.FileName = "безіменний.doc"
        SaveFileDialog2.DefaultExt = ".doc"
        SaveFileDialog2.Filter = "(*.doc)|*.doc"
        SaveFileDialog2.ShowDialog()
    End Sub
    ''' <summary>
    ''' Re-reads the network flag; 1 opens Form66 modally, anything else shows a message;
    ''' Form35_Load calls it only after the same check has passed.
    ''' </summary>
    Public Sub obnov()
        S_vkl = 0 'Флаг  вкл 1/"выкл" 0
        'Читаем настройку из файла 
        If My.Computer.FileSystem.FileExists("moduli\setvkl.haccp") Then
            S_vkl = Val(My.Computer.FileSystem.ReadAllText("moduli\setvkl.haccp"))

        End If

        If S_vkl = 1 Then
            Dim f66 As New Form66
            f66.WindowState = FormWindowState.Normal
            f66.ShowDialog()
        Else
            MessageBox.Show(" Обновление невозможно" & vbCrLf & "Измените сетевые настройки в разделе локальная сеть", "Сообщение")
        End If


    End Sub 'Процедура обновления

    ''' <summary>
    ''' Closes the form; with woswr_vibor "206" it first sets haccp.baga206 and calls haccp.fo206.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        'Если в 206
        If woswr_vibor = 206 Then
            haccp.baga206 = 1
            haccp.fo206()
        End If
        Me.Close()

    End Sub
End Class
End Namespace
