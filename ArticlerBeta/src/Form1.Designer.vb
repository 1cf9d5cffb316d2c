<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.ФайлToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.СоздатьПроектToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ОткрытьToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ПроектToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.БазуКаталоговВTxtToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.СохранитьToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ПроектToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.БазуКаталоговToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.УправлениеТекстамиToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.НастройкиToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ВыходToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.КаталогиToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.УдалитьToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ВЧёрныйСписокToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripSeparator
        Me.ФильтроватьПоЧёрномуСпискуToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.СохранитьToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ВсюToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripSeparator
        Me.УспешныеToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.НеДобавленныеToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ЧёрныйСписокToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.УспешноToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.БезуспешноToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.СправкаToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ОПрограммеToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.АдресВИнтернетеToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripComboBox1 = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.TabPage9 = New System.Windows.Forms.TabPage
        Me.wb = New System.Windows.Forms.WebBrowser
        Me.Label1 = New System.Windows.Forms.Label
        Me.Text3 = New System.Windows.Forms.TextBox
        Me.Button5 = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Text1 = New System.Windows.Forms.TextBox
        Me.Button11 = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.Text4 = New System.Windows.Forms.TextBox
        Me.Button12 = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.Text5 = New System.Windows.Forms.TextBox
        Me.Button13 = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.Text2 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Text7 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Text6 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Text8 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Text9 = New System.Windows.Forms.TextBox
        Me.Button9 = New System.Windows.Forms.Button
        Me.Button10 = New System.Windows.Forms.Button
        Me.Label11 = New System.Windows.Forms.Label
        Me.html = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.bb = New System.Windows.Forms.TextBox
        Me.txt = New System.Windows.Forms.TextBox
        Me.obrabotka = New System.Windows.Forms.TextBox
        Me.TabControl3 = New System.Windows.Forms.TabControl
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.CatList = New System.Windows.Forms.ListBox
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.TabPage8 = New System.Windows.Forms.TabPage
        Me.Black = New System.Windows.Forms.ListBox
        Me.TabControl2 = New System.Windows.Forms.TabControl
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.ListBox12 = New System.Windows.Forms.ListBox
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.ListBox13 = New System.Windows.Forms.ListBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.zagolovki = New System.Windows.Forms.ListBox
        Me.emaili = New System.Windows.Forms.ListBox
        Me.kr_op = New System.Windows.Forms.ListBox
        Me.poln_op = New System.Windows.Forms.ListBox
        Me.keywordi = New System.Windows.Forms.ListBox
        Me.namei = New System.Windows.Forms.ListBox
        Me.linki = New System.Windows.Forms.ListBox
        Me.compani = New System.Windows.Forms.ListBox
        Me.telephoni = New System.Windows.Forms.ListBox
        Me.a1 = New System.Windows.Forms.ListBox
        Me.a2 = New System.Windows.Forms.ListBox
        Me.a3 = New System.Windows.Forms.ListBox
        Me.a4 = New System.Windows.Forms.ListBox
        Me.Button6 = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.Label30 = New System.Windows.Forms.Label
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Keywordlist1 = New System.Windows.Forms.ListBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.RadioButton6 = New System.Windows.Forms.RadioButton
        Me.Label65 = New System.Windows.Forms.Label
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.Button17 = New System.Windows.Forms.Button
        Me.Label31 = New System.Windows.Forms.Label
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.ListBox5 = New System.Windows.Forms.ListBox
        Me.wb2 = New System.Windows.Forms.WebBrowser
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.TabControl3.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ФайлToolStripMenuItem, Me.КаталогиToolStripMenuItem, Me.УспешноToolStripMenuItem, Me.БезуспешноToolStripMenuItem, Me.СправкаToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1000, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ФайлToolStripMenuItem
        '
        Me.ФайлToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.СоздатьПроектToolStripMenuItem, Me.ОткрытьToolStripMenuItem, Me.СохранитьToolStripMenuItem, Me.УправлениеТекстамиToolStripMenuItem, Me.ToolStripMenuItem1, Me.НастройкиToolStripMenuItem1, Me.ВыходToolStripMenuItem3})
        Me.ФайлToolStripMenuItem.Name = "ФайлToolStripMenuItem"
        Me.ФайлToolStripMenuItem.Text = "Файл"
        '
        'СоздатьПроектToolStripMenuItem
        '
        Me.СоздатьПроектToolStripMenuItem.Name = "СоздатьПроектToolStripMenuItem"
        Me.СоздатьПроектToolStripMenuItem.Text = "Создать проект"
        '
        'ОткрытьToolStripMenuItem
        '
        Me.ОткрытьToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ПроектToolStripMenuItem, Me.БазуКаталоговВTxtToolStripMenuItem})
        Me.ОткрытьToolStripMenuItem.Name = "ОткрытьToolStripMenuItem"
        Me.ОткрытьToolStripMenuItem.Text = "Открыть"
        '
        'ПроектToolStripMenuItem
        '
        Me.ПроектToolStripMenuItem.Name = "ПроектToolStripMenuItem"
        Me.ПроектToolStripMenuItem.Text = "Проект"
        '
        'БазуКаталоговВTxtToolStripMenuItem
        '
        Me.БазуКаталоговВTxtToolStripMenuItem.Name = "БазуКаталоговВTxtToolStripMenuItem"
        Me.БазуКаталоговВTxtToolStripMenuItem.Text = "Базу каталогов в txt"
        '
        'СохранитьToolStripMenuItem
        '
        Me.СохранитьToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ПроектToolStripMenuItem1, Me.БазуКаталоговToolStripMenuItem})
        Me.СохранитьToolStripMenuItem.Name = "СохранитьToolStripMenuItem"
        Me.СохранитьToolStripMenuItem.Text = "Сохранить"
        '
        'ПроектToolStripMenuItem1
        '
        Me.ПроектToolStripMenuItem1.Name = "ПроектToolStripMenuItem1"
        Me.ПроектToolStripMenuItem1.Text = "Проект"
        '
        'БазуКаталоговToolStripMenuItem
        '
        Me.БазуКаталоговToolStripMenuItem.Name = "БазуКаталоговToolStripMenuItem"
        Me.БазуКаталоговToolStripMenuItem.Text = "Базу каталогов"
        '
        'УправлениеТекстамиToolStripMenuItem
        '
        Me.УправлениеТекстамиToolStripMenuItem.Name = "УправлениеТекстамиToolStripMenuItem"
        Me.УправлениеТекстамиToolStripMenuItem.Text = "Управление текстами"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        '
        'НастройкиToolStripMenuItem1
        '
        Me.НастройкиToolStripMenuItem1.Name = "НастройкиToolStripMenuItem1"
        Me.НастройкиToolStripMenuItem1.Text = "Настройки"
        '
        'ВыходToolStripMenuItem3
        '
        Me.ВыходToolStripMenuItem3.Name = "ВыходToolStripMenuItem3"
        Me.ВыходToolStripMenuItem3.Text = "Выход"
        '
        'КаталогиToolStripMenuItem
        '
        Me.КаталогиToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.УдалитьToolStripMenuItem, Me.ВЧёрныйСписокToolStripMenuItem, Me.ToolStripMenuItem6, Me.ФильтроватьПоЧёрномуСпискуToolStripMenuItem, Me.СохранитьToolStripMenuItem1})
        Me.КаталогиToolStripMenuItem.Name = "КаталогиToolStripMenuItem"
        Me.КаталогиToolStripMenuItem.Text = "Каталоги"
        Me.КаталогиToolStripMenuItem.Visible = False
        '
        'УдалитьToolStripMenuItem
        '
        Me.УдалитьToolStripMenuItem.Name = "УдалитьToolStripMenuItem"
        Me.УдалитьToolStripMenuItem.Text = "Удалить"
        '
        'ВЧёрныйСписокToolStripMenuItem
        '
        Me.ВЧёрныйСписокToolStripMenuItem.Name = "ВЧёрныйСписокToolStripMenuItem"
        Me.ВЧёрныйСписокToolStripMenuItem.Text = "В чёрный список"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        '
        'ФильтроватьПоЧёрномуСпискуToolStripMenuItem
        '
        Me.ФильтроватьПоЧёрномуСпискуToolStripMenuItem.Name = "ФильтроватьПоЧёрномуСпискуToolStripMenuItem"
        Me.ФильтроватьПоЧёрномуСпискуToolStripMenuItem.Text = "Фильтровать по чёрному списку"
        '
        'СохранитьToolStripMenuItem1
        '
        Me.СохранитьToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ВсюToolStripMenuItem, Me.ToolStripMenuItem7, Me.УспешныеToolStripMenuItem, Me.НеДобавленныеToolStripMenuItem1, Me.ЧёрныйСписокToolStripMenuItem1})
        Me.СохранитьToolStripMenuItem1.Name = "СохранитьToolStripMenuItem1"
        Me.СохранитьToolStripMenuItem1.Text = "Сохранить"
        '
        'ВсюToolStripMenuItem
        '
        Me.ВсюToolStripMenuItem.Name = "ВсюToolStripMenuItem"
        Me.ВсюToolStripMenuItem.Text = "Всю"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        '
        'УспешныеToolStripMenuItem
        '
        Me.УспешныеToolStripMenuItem.Name = "УспешныеToolStripMenuItem"
        Me.УспешныеToolStripMenuItem.Text = "Успешные"
        '
        'НеДобавленныеToolStripMenuItem1
        '
        Me.НеДобавленныеToolStripMenuItem1.Name = "НеДобавленныеToolStripMenuItem1"
        Me.НеДобавленныеToolStripMenuItem1.Text = "Не добавленные"
        '
        'ЧёрныйСписокToolStripMenuItem1
        '
        Me.ЧёрныйСписокToolStripMenuItem1.Name = "ЧёрныйСписокToolStripMenuItem1"
        Me.ЧёрныйСписокToolStripMenuItem1.Text = "Чёрный список"
        '
        'УспешноToolStripMenuItem
        '
        Me.УспешноToolStripMenuItem.Name = "УспешноToolStripMenuItem"
        Me.УспешноToolStripMenuItem.Text = "Успешно"
        '
        'БезуспешноToolStripMenuItem
        '
        Me.БезуспешноToolStripMenuItem.Name = "БезуспешноToolStripMenuItem"
        Me.БезуспешноToolStripMenuItem.Text = "Безуспешно"
        '
        'СправкаToolStripMenuItem
        '
        Me.СправкаToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ОПрограммеToolStripMenuItem, Me.АдресВИнтернетеToolStripMenuItem})
        Me.СправкаToolStripMenuItem.Name = "СправкаToolStripMenuItem"
        Me.СправкаToolStripMenuItem.Text = "Справка"
        '
        'ОПрограммеToolStripMenuItem
        '
        Me.ОПрограммеToolStripMenuItem.Name = "ОПрограммеToolStripMenuItem"
        Me.ОПрограммеToolStripMenuItem.Text = "О программе"
        '
        'АдресВИнтернетеToolStripMenuItem
        '
        Me.АдресВИнтернетеToolStripMenuItem.Name = "АдресВИнтернетеToolStripMenuItem"
        Me.АдресВИнтернетеToolStripMenuItem.Text = "Адрес в интернете"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripSeparator3, Me.ToolStripButton3, Me.ToolStripButton4, Me.ToolStripButton5, Me.ToolStripButton6, Me.ToolStripButton7, Me.ToolStripComboBox1, Me.ToolStripProgressBar1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1000, 25)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Text = "Заполнить"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Text = "Отправить"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton3.Enabled = False
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Text = "Назад"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Text = "Далее"
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Text = "Старт"
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Text = "Успешно"
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Text = "Безуспешно"
        '
        'ToolStripComboBox1
        '
        Me.ToolStripComboBox1.Name = "ToolStripComboBox1"
        Me.ToolStripComboBox1.Size = New System.Drawing.Size(300, 25)
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(100, 22)
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage9)
        Me.TabControl1.Location = New System.Drawing.Point(0, 52)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1000, 628)
        Me.TabControl1.TabIndex = 2
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.wb)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.Text3)
        Me.TabPage1.Controls.Add(Me.Button5)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Text1)
        Me.TabPage1.Controls.Add(Me.Button11)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Text4)
        Me.TabPage1.Controls.Add(Me.Button12)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Text5)
        Me.TabPage1.Controls.Add(Me.Button13)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.Text2)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Text7)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.Text6)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.Text8)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.Text9)
        Me.TabPage1.Controls.Add(Me.Button9)
        Me.TabPage1.Controls.Add(Me.Button10)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.html)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.bb)
        Me.TabPage1.Controls.Add(Me.txt)
        Me.TabPage1.Controls.Add(Me.obrabotka)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(992, 602)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Статья"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.TabControl3)
        Me.TabPage2.Controls.Add(Me.TabControl2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(992, 602)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Каталоги"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox4)
        Me.TabPage3.Controls.Add(Me.a1)
        Me.TabPage3.Controls.Add(Me.a2)
        Me.TabPage3.Controls.Add(Me.a3)
        Me.TabPage3.Controls.Add(Me.a4)
        Me.TabPage3.Controls.Add(Me.Button6)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(992, 602)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Проект"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBox1)
        Me.TabPage4.Controls.Add(Me.CheckBox1)
        Me.TabPage4.Controls.Add(Me.Keywordlist1)
        Me.TabPage4.Controls.Add(Me.GroupBox2)
        Me.TabPage4.Controls.Add(Me.GroupBox3)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(992, 602)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Настройки"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.Label65)
        Me.TabPage9.Controls.Add(Me.TextBox5)
        Me.TabPage9.Controls.Add(Me.Button17)
        Me.TabPage9.Controls.Add(Me.Label31)
        Me.TabPage9.Controls.Add(Me.TextBox4)
        Me.TabPage9.Controls.Add(Me.ListBox5)
        Me.TabPage9.Controls.Add(Me.wb2)
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage9.Size = New System.Drawing.Size(992, 602)
        Me.TabPage9.TabIndex = 4
        Me.TabPage9.Text = "Регистрация"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'wb
        '
        Me.wb.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.wb.Location = New System.Drawing.Point(3, 3)
        Me.wb.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wb.Name = "wb"
        Me.wb.Size = New System.Drawing.Size(560, 596)
        Me.wb.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(570, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(105, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Заголовок"
        '
        'Text3
        '
        Me.Text3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text3.Location = New System.Drawing.Point(680, 6)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(270, 20)
        Me.Text3.TabIndex = 2
        '
        'Button5
        '
        Me.Button5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button5.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Button5.Location = New System.Drawing.Point(955, 6)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(30, 20)
        Me.Button5.TabIndex = 3
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(570, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(105, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "E-mail"
        '
        'Text1
        '
        Me.Text1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text1.Location = New System.Drawing.Point(680, 32)
        Me.Text1.Name = "Text1"
        Me.Text1.Size = New System.Drawing.Size(270, 20)
        Me.Text1.TabIndex = 5
        '
        'Button11
        '
        Me.Button11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button11.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Button11.Location = New System.Drawing.Point(955, 32)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(30, 20)
        Me.Button11.TabIndex = 6
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(570, 61)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(105, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Краткое описание"
        '
        'Text4
        '
        Me.Text4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text4.Location = New System.Drawing.Point(680, 58)
        Me.Text4.Name = "Text4"
        Me.Text4.Size = New System.Drawing.Size(270, 20)
        Me.Text4.TabIndex = 8
        '
        'Button12
        '
        Me.Button12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button12.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Button12.Location = New System.Drawing.Point(955, 58)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(30, 20)
        Me.Button12.TabIndex = 9
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(570, 87)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(105, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Полное описание"
        '
        'Text5
        '
        Me.Text5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text5.Location = New System.Drawing.Point(680, 84)
        Me.Text5.Multiline = True
        Me.Text5.Name = "Text5"
        Me.Text5.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Text5.Size = New System.Drawing.Size(270, 80)
        Me.Text5.TabIndex = 11
        '
        'Button13
        '
        Me.Button13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button13.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Button13.Location = New System.Drawing.Point(955, 84)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(30, 20)
        Me.Button13.TabIndex = 12
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(570, 173)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(105, 13)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Ключевые слова"
        '
        'Text2
        '
        Me.Text2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text2.Location = New System.Drawing.Point(680, 170)
        Me.Text2.Name = "Text2"
        Me.Text2.Size = New System.Drawing.Size(270, 20)
        Me.Text2.TabIndex = 14
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(570, 199)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(105, 13)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "Имя"
        '
        'Text7
        '
        Me.Text7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text7.Location = New System.Drawing.Point(680, 196)
        Me.Text7.Name = "Text7"
        Me.Text7.Size = New System.Drawing.Size(270, 20)
        Me.Text7.TabIndex = 16
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(570, 225)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(105, 13)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = "Ссылка"
        '
        'Text6
        '
        Me.Text6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text6.Location = New System.Drawing.Point(680, 222)
        Me.Text6.Name = "Text6"
        Me.Text6.Size = New System.Drawing.Size(270, 20)
        Me.Text6.TabIndex = 18
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(570, 251)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(105, 13)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "Компания"
        '
        'Text8
        '
        Me.Text8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text8.Location = New System.Drawing.Point(680, 248)
        Me.Text8.Name = "Text8"
        Me.Text8.Size = New System.Drawing.Size(270, 20)
        Me.Text8.TabIndex = 20
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(570, 277)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(105, 13)
        Me.Label9.TabIndex = 21
        Me.Label9.Text = "Телефон"
        '
        'Text9
        '
        Me.Text9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text9.Location = New System.Drawing.Point(680, 274)
        Me.Text9.Name = "Text9"
        Me.Text9.Size = New System.Drawing.Size(270, 20)
        Me.Text9.TabIndex = 22
        '
        'Button9
        '
        Me.Button9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button9.Location = New System.Drawing.Point(680, 300)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(75, 23)
        Me.Button9.TabIndex = 23
        Me.Button9.Text = "<"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button10.Location = New System.Drawing.Point(760, 300)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(75, 23)
        Me.Button10.TabIndex = 24
        Me.Button10.Text = ">"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(570, 330)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(37, 13)
        Me.Label11.TabIndex = 25
        Me.Label11.Text = "HTML"
        '
        'html
        '
        Me.html.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.html.Location = New System.Drawing.Point(570, 346)
        Me.html.Multiline = True
        Me.html.Name = "html"
        Me.html.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.html.Size = New System.Drawing.Size(415, 110)
        Me.html.TabIndex = 26
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(570, 462)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(21, 13)
        Me.Label12.TabIndex = 27
        Me.Label12.Text = "BB"
        '
        'bb
        '
        Me.bb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bb.Location = New System.Drawing.Point(570, 478)
        Me.bb.Multiline = True
        Me.bb.Name = "bb"
        Me.bb.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.bb.Size = New System.Drawing.Size(415, 118)
        Me.bb.TabIndex = 28
        '
        'txt
        '
        Me.txt.Location = New System.Drawing.Point(570, 580)
        Me.txt.Multiline = True
        Me.txt.Name = "txt"
        Me.txt.Size = New System.Drawing.Size(100, 20)
        Me.txt.TabIndex = 29
        Me.txt.Visible = False
        '
        'obrabotka
        '
        Me.obrabotka.Location = New System.Drawing.Point(680, 580)
        Me.obrabotka.Multiline = True
        Me.obrabotka.Name = "obrabotka"
        Me.obrabotka.Size = New System.Drawing.Size(100, 20)
        Me.obrabotka.TabIndex = 30
        Me.obrabotka.Visible = False
        '
        'TabControl3
        '
        Me.TabControl3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TabControl3.Controls.Add(Me.TabPage7)
        Me.TabControl3.Controls.Add(Me.TabPage8)
        Me.TabControl3.Location = New System.Drawing.Point(3, 3)
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.SelectedIndex = 0
        Me.TabControl3.Size = New System.Drawing.Size(600, 596)
        Me.TabControl3.TabIndex = 0
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.CatList)
        Me.TabPage7.Controls.Add(Me.Button7)
        Me.TabPage7.Controls.Add(Me.Button8)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(592, 570)
        Me.TabPage7.TabIndex = 0
        Me.TabPage7.Text = "Список катологов [0]"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'CatList
        '
        Me.CatList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CatList.FormattingEnabled = True
        Me.CatList.Location = New System.Drawing.Point(3, 3)
        Me.CatList.Name = "CatList"
        Me.CatList.Size = New System.Drawing.Size(585, 524)
        Me.CatList.TabIndex = 0
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(3, 535)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(100, 23)
        Me.Button7.TabIndex = 1
        Me.Button7.Text = "Удалить"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(110, 535)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(120, 23)
        Me.Button8.TabIndex = 2
        Me.Button8.Text = "В чёрный список"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.Black)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(592, 570)
        Me.TabPage8.TabIndex = 1
        Me.TabPage8.Text = "Чёрный список [0]"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'Black
        '
        Me.Black.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Black.FormattingEnabled = True
        Me.Black.Location = New System.Drawing.Point(3, 3)
        Me.Black.Name = "Black"
        Me.Black.Size = New System.Drawing.Size(585, 563)
        Me.Black.TabIndex = 0
        '
        'TabControl2
        '
        Me.TabControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl2.Controls.Add(Me.TabPage5)
        Me.TabControl2.Controls.Add(Me.TabPage6)
        Me.TabControl2.Location = New System.Drawing.Point(610, 3)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(376, 596)
        Me.TabControl2.TabIndex = 1
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.ListBox12)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(368, 570)
        Me.TabPage5.TabIndex = 0
        Me.TabPage5.Text = "Успешно [0]"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'ListBox12
        '
        Me.ListBox12.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListBox12.FormattingEnabled = True
        Me.ListBox12.Location = New System.Drawing.Point(3, 3)
        Me.ListBox12.Name = "ListBox12"
        Me.ListBox12.Size = New System.Drawing.Size(361, 563)
        Me.ListBox12.TabIndex = 0
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.ListBox13)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(368, 570)
        Me.TabPage6.TabIndex = 1
        Me.TabPage6.Text = "Не добавлено [0]"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'ListBox13
        '
        Me.ListBox13.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListBox13.FormattingEnabled = True
        Me.ListBox13.Location = New System.Drawing.Point(3, 3)
        Me.ListBox13.Name = "ListBox13"
        Me.ListBox13.Size = New System.Drawing.Size(361, 563)
        Me.ListBox13.TabIndex = 0
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.zagolovki)
        Me.GroupBox4.Controls.Add(Me.emaili)
        Me.GroupBox4.Controls.Add(Me.kr_op)
        Me.GroupBox4.Controls.Add(Me.poln_op)
        Me.GroupBox4.Controls.Add(Me.keywordi)
        Me.GroupBox4.Controls.Add(Me.namei)
        Me.GroupBox4.Controls.Add(Me.linki)
        Me.GroupBox4.Controls.Add(Me.compani)
        Me.GroupBox4.Controls.Add(Me.telephoni)
        Me.GroupBox4.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(980, 400)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.Text = "Тексты проекта"
        '
        'zagolovki
        '
        Me.zagolovki.FormattingEnabled = True
        Me.zagolovki.Location = New System.Drawing.Point(10, 20)
        Me.zagolovki.Name = "zagolovki"
        Me.zagolovki.Size = New System.Drawing.Size(315, 121)
        Me.zagolovki.TabIndex = 0
        '
        'emaili
        '
        Me.emaili.FormattingEnabled = True
        Me.emaili.Location = New System.Drawing.Point(332, 20)
        Me.emaili.Name = "emaili"
        Me.emaili.Size = New System.Drawing.Size(315, 121)
        Me.emaili.TabIndex = 1
        '
        'kr_op
        '
        Me.kr_op.FormattingEnabled = True
        Me.kr_op.Location = New System.Drawing.Point(654, 20)
        Me.kr_op.Name = "kr_op"
        Me.kr_op.Size = New System.Drawing.Size(315, 121)
        Me.kr_op.TabIndex = 2
        '
        'poln_op
        '
        Me.poln_op.FormattingEnabled = True
        Me.poln_op.Location = New System.Drawing.Point(10, 145)
        Me.poln_op.Name = "poln_op"
        Me.poln_op.Size = New System.Drawing.Size(315, 121)
        Me.poln_op.TabIndex = 3
        '
        'keywordi
        '
        Me.keywordi.FormattingEnabled = True
        Me.keywordi.Location = New System.Drawing.Point(332, 145)
        Me.keywordi.Name = "keywordi"
        Me.keywordi.Size = New System.Drawing.Size(315, 121)
        Me.keywordi.TabIndex = 4
        '
        'namei
        '
        Me.namei.FormattingEnabled = True
        Me.namei.Location = New System.Drawing.Point(654, 145)
        Me.namei.Name = "namei"
        Me.namei.Size = New System.Drawing.Size(315, 121)
        Me.namei.TabIndex = 5
        '
        'linki
        '
        Me.linki.FormattingEnabled = True
        Me.linki.Location = New System.Drawing.Point(10, 270)
        Me.linki.Name = "linki"
        Me.linki.Size = New System.Drawing.Size(315, 121)
        Me.linki.TabIndex = 6
        '
        'compani
        '
        Me.compani.FormattingEnabled = True
        Me.compani.Location = New System.Drawing.Point(332, 270)
        Me.compani.Name = "compani"
        Me.compani.Size = New System.Drawing.Size(315, 121)
        Me.compani.TabIndex = 7
        '
        'telephoni
        '
        Me.telephoni.FormattingEnabled = True
        Me.telephoni.Location = New System.Drawing.Point(654, 270)
        Me.telephoni.Name = "telephoni"
        Me.telephoni.Size = New System.Drawing.Size(315, 121)
        Me.telephoni.TabIndex = 8
        '
        'a1
        '
        Me.a1.FormattingEnabled = True
        Me.a1.Location = New System.Drawing.Point(3, 410)
        Me.a1.Name = "a1"
        Me.a1.Size = New System.Drawing.Size(240, 147)
        Me.a1.TabIndex = 1
        '
        'a2
        '
        Me.a2.FormattingEnabled = True
        Me.a2.Location = New System.Drawing.Point(248, 410)
        Me.a2.Name = "a2"
        Me.a2.Size = New System.Drawing.Size(240, 147)
        Me.a2.TabIndex = 2
        '
        'a3
        '
        Me.a3.FormattingEnabled = True
        Me.a3.Location = New System.Drawing.Point(493, 410)
        Me.a3.Name = "a3"
        Me.a3.Size = New System.Drawing.Size(240, 147)
        Me.a3.TabIndex = 3
        '
        'a4
        '
        Me.a4.FormattingEnabled = True
        Me.a4.Location = New System.Drawing.Point(738, 410)
        Me.a4.Name = "a4"
        Me.a4.Size = New System.Drawing.Size(240, 147)
        Me.a4.TabIndex = 4
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(3, 565)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(150, 23)
        Me.Button6.TabIndex = 5
        Me.Button6.Text = "Управление текстами"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Controls.Add(Me.NumericUpDown1)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(300, 80)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.Text = "Подбор фраз"
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(10, 20)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(120, 17)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.Text = "Случайно"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Checked = True
        Me.RadioButton2.Location = New System.Drawing.Point(10, 45)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(120, 17)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.Text = "По порядку, шаг"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Location = New System.Drawing.Point(140, 43)
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(60, 20)
        Me.NumericUpDown1.TabIndex = 2
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(210, 47)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(13, 13)
        Me.Label30.TabIndex = 3
        Me.Label30.Text = "0"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(6, 95)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(250, 17)
        Me.CheckBox1.TabIndex = 1
        Me.CheckBox1.Text = "Проверять страницу по стоп-фразам"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Keywordlist1
        '
        Me.Keywordlist1.FormattingEnabled = True
        Me.Keywordlist1.Items.AddRange(New Object() {"обратная ссылка", "платн", "404"})
        Me.Keywordlist1.Location = New System.Drawing.Point(6, 118)
        Me.Keywordlist1.Name = "Keywordlist1"
        Me.Keywordlist1.Size = New System.Drawing.Size(300, 121)
        Me.Keywordlist1.TabIndex = 2
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RadioButton3)
        Me.GroupBox2.Controls.Add(Me.RadioButton4)
        Me.GroupBox2.Location = New System.Drawing.Point(320, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(250, 80)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.Text = "Режим"
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(10, 20)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(120, 17)
        Me.RadioButton3.TabIndex = 0
        Me.RadioButton3.Text = "Авто"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Checked = True
        Me.RadioButton4.Location = New System.Drawing.Point(10, 45)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(120, 17)
        Me.RadioButton4.TabIndex = 1
        Me.RadioButton4.Text = "Вручную"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.RadioButton5)
        Me.GroupBox3.Controls.Add(Me.RadioButton6)
        Me.GroupBox3.Location = New System.Drawing.Point(320, 95)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(250, 80)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.Text = "Действие"
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Checked = True
        Me.RadioButton5.Location = New System.Drawing.Point(10, 20)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(120, 17)
        Me.RadioButton5.TabIndex = 0
        Me.RadioButton5.Text = "Заполнять"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(10, 45)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(200, 17)
        Me.RadioButton6.TabIndex = 1
        Me.RadioButton6.Text = "Заполнять и отправлять"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(6, 9)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(60, 13)
        Me.Label65.TabIndex = 0
        Me.Label65.Text = "Ваше имя:"
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(100, 6)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(250, 20)
        Me.TextBox5.TabIndex = 1
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(360, 4)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(120, 23)
        Me.Button17.TabIndex = 2
        Me.Button17.Text = "Получить номер"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(6, 37)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(44, 13)
        Me.Label31.TabIndex = 3
        Me.Label31.Text = "Номер:"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(100, 34)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(250, 20)
        Me.TextBox4.TabIndex = 4
        '
        'ListBox5
        '
        Me.ListBox5.FormattingEnabled = True
        Me.ListBox5.Location = New System.Drawing.Point(6, 62)
        Me.ListBox5.Name = "ListBox5"
        Me.ListBox5.Size = New System.Drawing.Size(474, 95)
        Me.ListBox5.TabIndex = 5
        '
        'wb2
        '
        Me.wb2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.wb2.Location = New System.Drawing.Point(6, 165)
        Me.wb2.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wb2.Name = "wb2"
        Me.wb2.Size = New System.Drawing.Size(978, 430)
        Me.wb2.TabIndex = 6
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "*.txt|*.txt|*.*|*.*"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = "*.txt|*.txt|*.*|*.*"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 680)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Articler Beta"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.TabControl3.ResumeLayout(False)
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage9.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents wb2 As System.Windows.Forms.WebBrowser
    Friend WithEvents obrabotka As System.Windows.Forms.TextBox
    Friend WithEvents ListBox11 As System.Windows.Forms.ListBox
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents СоздатьПроектToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ПроектToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents БазуКаталоговВTxtToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ПроектToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents БазуКаталоговToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents УправлениеТекстамиToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents НастройкиToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Keywordlist1 As System.Windows.Forms.ListBox
    Friend WithEvents Black As System.Windows.Forms.ListBox
    Friend WithEvents ToolStripButton6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents УспешноToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents БезуспешноToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents a4 As System.Windows.Forms.ListBox
    Friend WithEvents a3 As System.Windows.Forms.ListBox
    Friend WithEvents a2 As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents telephoni As System.Windows.Forms.ListBox
    Friend WithEvents compani As System.Windows.Forms.ListBox
    Friend WithEvents linki As System.Windows.Forms.ListBox
    Friend WithEvents namei As System.Windows.Forms.ListBox
    Friend WithEvents keywordi As System.Windows.Forms.ListBox
    Friend WithEvents poln_op As System.Windows.Forms.ListBox
    Friend WithEvents kr_op As System.Windows.Forms.ListBox
    Friend WithEvents emaili As System.Windows.Forms.ListBox
    Friend WithEvents zagolovki As System.Windows.Forms.ListBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Text10 As System.Windows.Forms.TextBox
    Friend WithEvents ListBox12 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox13 As System.Windows.Forms.ListBox
    Friend WithEvents TabControl3 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents ВсюToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents УспешныеToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents НеДобавленныеToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ЧёрныйСписокToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents КаталогиToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents УдалитьToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ВЧёрныйСписокToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ФильтроватьПоЧёрномуСпискуToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ФайлToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ОткрытьToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents СохранитьToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ВыходToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents СохранитьToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents СправкаToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ОПрограммеToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents АдресВИнтернетеToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Button17 As System.Windows.Forms.Button

End Class
