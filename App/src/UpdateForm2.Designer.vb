<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UpdateForm2
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UpdateForm2))
        Me.XtraGroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl_Wersja_Modul = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.LabelControl_Duzy_Pobieranie = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.ProgressBar_Pobieranie = New DevExpress.XtraEditors.ProgressBarControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.Memo_Opis_Zmian = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl_Info_Postepu = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl_Numer_Wersji = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl_Nazwa_Modulu = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl_Suma_Plikow = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl_Nazwa_Programu = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl_Wersja_Programu = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl_Data_Publikacji = New DevExpress.XtraEditors.LabelControl()
        Me.ProgressBar_Info_Pierwszego_Pliku = New DevExpress.XtraEditors.ProgressBarControl()
        Me.SimpleButton_Rozpocznij_Pobieranie = New DevExpress.XtraEditors.SimpleButton()
        Me.HyperLinkEdit_Pliki_Do_Pobrania = New DevExpress.XtraEditors.SimpleButton()
        Me.XtraGroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.List_Log_Pobierania = New DevExpress.XtraEditors.ListBoxControl()
        Me.BT_Formularz_Logu = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.XtraGroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraGroupControl1.SuspendLayout()
        CType(Me.LabelControl_Wersja_Modul.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressBar_Pobieranie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Memo_Opis_Zmian.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LabelControl_Wersja_Programu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressBar_Info_Pierwszego_Pliku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraGroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraGroupControl2.SuspendLayout()
        CType(Me.List_Log_Pobierania, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XtraGroupControl1
        '
        Me.XtraGroupControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XtraGroupControl1.Controls.Add(Me.LabelControl14)
        Me.XtraGroupControl1.Controls.Add(Me.LabelControl_Wersja_Modul)
        Me.XtraGroupControl1.Controls.Add(Me.LabelControl_Duzy_Pobieranie)
        Me.XtraGroupControl1.Controls.Add(Me.LabelControl2)
        Me.XtraGroupControl1.Controls.Add(Me.ProgressBar_Pobieranie)
        Me.XtraGroupControl1.Controls.Add(Me.LabelControl1)
        Me.XtraGroupControl1.Controls.Add(Me.Memo_Opis_Zmian)
        Me.XtraGroupControl1.Controls.Add(Me.LabelControl_Info_Postepu)
        Me.XtraGroupControl1.Controls.Add(Me.LabelControl13)
        Me.XtraGroupControl1.Controls.Add(Me.LabelControl12)
        Me.XtraGroupControl1.Controls.Add(Me.LabelControl11)
        Me.XtraGroupControl1.Controls.Add(Me.LabelControl_Numer_Wersji)
        Me.XtraGroupControl1.Controls.Add(Me.LabelControl_Nazwa_Modulu)
        Me.XtraGroupControl1.Controls.Add(Me.LabelControl8)
        Me.XtraGroupControl1.Controls.Add(Me.LabelControl7)
        Me.XtraGroupControl1.Controls.Add(Me.LabelControl6)
        Me.XtraGroupControl1.Controls.Add(Me.LabelControl_Suma_Plikow)
        Me.XtraGroupControl1.Controls.Add(Me.LabelControl_Nazwa_Programu)
        Me.XtraGroupControl1.Controls.Add(Me.LabelControl_Wersja_Programu)
        Me.XtraGroupControl1.Controls.Add(Me.LabelControl16)
        Me.XtraGroupControl1.Controls.Add(Me.LabelControl_Data_Publikacji)
        Me.XtraGroupControl1.Controls.Add(Me.ProgressBar_Info_Pierwszego_Pliku)
        Me.XtraGroupControl1.Location = New System.Drawing.Point(4, 2)
        Me.XtraGroupControl1.Name = "XtraGroupControl1"
        Me.XtraGroupControl1.Size = New System.Drawing.Size(666, 347)
        Me.XtraGroupControl1.TabIndex = 0
        Me.XtraGroupControl1.Text = "Pobieranie nowej wersji programu"
        Me.XtraGroupControl1.Visible = False
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl14.Appearance.Options.UseForeColor = True
        Me.LabelControl14.Location = New System.Drawing.Point(158, 120)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(108, 13)
        Me.LabelControl14.TabIndex = 529
        Me.LabelControl14.Text = "Info o kluczach license:"
        Me.LabelControl14.Visible = False
        '
        'LabelControl_Wersja_Modul
        '
        Me.LabelControl_Wersja_Modul.EditValue = "Nie znaleziono"
        Me.LabelControl_Wersja_Modul.Location = New System.Drawing.Point(277, 118)
        Me.LabelControl_Wersja_Modul.Name = "LabelControl_Wersja_Modul"
        Me.LabelControl_Wersja_Modul.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl_Wersja_Modul.Properties.ReadOnly = True
        Me.LabelControl_Wersja_Modul.Size = New System.Drawing.Size(378, 18)
        Me.LabelControl_Wersja_Modul.TabIndex = 528
        Me.LabelControl_Wersja_Modul.Visible = False
        '
        'LabelControl_Duzy_Pobieranie
        '
        Me.LabelControl_Duzy_Pobieranie.Location = New System.Drawing.Point(549, 54)
        Me.LabelControl_Duzy_Pobieranie.Name = "LabelControl_Duzy_Pobieranie"
        Me.LabelControl_Duzy_Pobieranie.Size = New System.Drawing.Size(106, 31)
        Me.LabelControl_Duzy_Pobieranie.TabIndex = 527
        Me.LabelControl_Duzy_Pobieranie.Text = "Pobierz plik ..."
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(14, 291)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(89, 13)
        Me.LabelControl2.TabIndex = 526
        Me.LabelControl2.Text = "Postęp pobierania:"
        '
        'ProgressBar_Pobieranie
        '
        Me.ProgressBar_Pobieranie.Location = New System.Drawing.Point(14, 310)
        Me.ProgressBar_Pobieranie.Name = "ProgressBar_Pobieranie"
        Me.ProgressBar_Pobieranie.Properties.ShowTitle = True
        Me.ProgressBar_Pobieranie.Properties.Step = 1
        Me.ProgressBar_Pobieranie.Size = New System.Drawing.Size(641, 25)
        Me.ProgressBar_Pobieranie.TabIndex = 525
        '
        'LabelControl1
        '
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.Location = New System.Drawing.Point(14, 120)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(128, 13)
        Me.LabelControl1.TabIndex = 523
        Me.LabelControl1.Text = "Zmiany w nowej wersji:"
        '
        'Memo_Opis_Zmian
        '
        Me.Memo_Opis_Zmian.Location = New System.Drawing.Point(14, 139)
        Me.Memo_Opis_Zmian.Name = "Memo_Opis_Zmian"
        Me.Memo_Opis_Zmian.Properties.ReadOnly = True
        Me.Memo_Opis_Zmian.Size = New System.Drawing.Size(641, 94)
        Me.Memo_Opis_Zmian.TabIndex = 524
        '
        'LabelControl_Info_Postepu
        '
        Me.LabelControl_Info_Postepu.Location = New System.Drawing.Point(14, 97)
        Me.LabelControl_Info_Postepu.Name = "LabelControl_Info_Postepu"
        Me.LabelControl_Info_Postepu.Size = New System.Drawing.Size(92, 13)
        Me.LabelControl_Info_Postepu.TabIndex = 132
        Me.LabelControl_Info_Postepu.Text = "Info o pług-inach:"
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.Location = New System.Drawing.Point(14, 72)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(99, 13)
        Me.LabelControl13.TabIndex = 131
        Me.LabelControl13.Text = "Info o programie:"
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(14, 53)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(85, 13)
        Me.LabelControl12.TabIndex = 130
        Me.LabelControl12.Text = "Info o wersji:"
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(14, 34)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(72, 13)
        Me.LabelControl11.TabIndex = 129
        Me.LabelControl11.Text = "Nazwa moduł:"
        '
        'LabelControl_Numer_Wersji
        '
        Me.LabelControl_Numer_Wersji.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LabelControl_Numer_Wersji.Appearance.Options.UseForeColor = True
        Me.LabelControl_Numer_Wersji.Location = New System.Drawing.Point(225, 72)
        Me.LabelControl_Numer_Wersji.Name = "LabelControl_Numer_Wersji"
        Me.LabelControl_Numer_Wersji.Size = New System.Drawing.Size(107, 13)
        Me.LabelControl_Numer_Wersji.TabIndex = 128
        Me.LabelControl_Numer_Wersji.Text = "Numer wersji programu"
        '
        'LabelControl_Nazwa_Modulu
        '
        Me.LabelControl_Nazwa_Modulu.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl_Nazwa_Modulu.Appearance.Options.UseForeColor = True
        Me.LabelControl_Nazwa_Modulu.Location = New System.Drawing.Point(225, 53)
        Me.LabelControl_Nazwa_Modulu.Name = "LabelControl_Nazwa_Modulu"
        Me.LabelControl_Nazwa_Modulu.Size = New System.Drawing.Size(92, 13)
        Me.LabelControl_Nazwa_Modulu.TabIndex = 127
        Me.LabelControl_Nazwa_Modulu.Text = "Nazwa moduł PRO"
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(225, 34)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(109, 13)
        Me.LabelControl8.TabIndex = 126
        Me.LabelControl8.Text = "Nazwa modułu (EFL)"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(549, 291)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(56, 13)
        Me.LabelControl7.TabIndex = 125
        Me.LabelControl7.Text = "Plików ..."
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LabelControl6.Appearance.Options.UseForeColor = True
        Me.LabelControl6.Location = New System.Drawing.Point(129, 72)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(73, 13)
        Me.LabelControl6.TabIndex = 124
        Me.LabelControl6.Text = "Nazwa programu"
        '
        'LabelControl_Suma_Plikow
        '
        Me.LabelControl_Suma_Plikow.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl_Suma_Plikow.Appearance.Options.UseForeColor = True
        Me.LabelControl_Suma_Plikow.Location = New System.Drawing.Point(129, 53)
        Me.LabelControl_Suma_Plikow.Name = "LabelControl_Suma_Plikow"
        Me.LabelControl_Suma_Plikow.Size = New System.Drawing.Size(58, 13)
        Me.LabelControl_Suma_Plikow.TabIndex = 123
        Me.LabelControl_Suma_Plikow.Text = "Plików szt ..."
        '
        'LabelControl_Nazwa_Programu
        '
        Me.LabelControl_Nazwa_Programu.Location = New System.Drawing.Point(129, 34)
        Me.LabelControl_Nazwa_Programu.Name = "LabelControl_Nazwa_Programu"
        Me.LabelControl_Nazwa_Programu.Size = New System.Drawing.Size(75, 13)
        Me.LabelControl_Nazwa_Programu.TabIndex = 122
        Me.LabelControl_Nazwa_Programu.Text = "Nazwa programu"
        '
        'LabelControl_Wersja_Programu
        '
        Me.LabelControl_Wersja_Programu.EditValue = "Nie znaleziono"
        Me.LabelControl_Wersja_Programu.Location = New System.Drawing.Point(129, 94)
        Me.LabelControl_Wersja_Programu.Name = "LabelControl_Wersja_Programu"
        Me.LabelControl_Wersja_Programu.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl_Wersja_Programu.Properties.ReadOnly = True
        Me.LabelControl_Wersja_Programu.Size = New System.Drawing.Size(526, 18)
        Me.LabelControl_Wersja_Programu.TabIndex = 121
        '
        'LabelControl16
        '
        Me.LabelControl16.Location = New System.Drawing.Point(417, 53)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(38, 13)
        Me.LabelControl16.TabIndex = 120
        Me.LabelControl16.Text = "Rozmiar:"
        Me.LabelControl16.Visible = False
        '
        'LabelControl_Data_Publikacji
        '
        Me.LabelControl_Data_Publikacji.Location = New System.Drawing.Point(14, 239)
        Me.LabelControl_Data_Publikacji.Name = "LabelControl_Data_Publikacji"
        Me.LabelControl_Data_Publikacji.Size = New System.Drawing.Size(42, 13)
        Me.LabelControl_Data_Publikacji.TabIndex = 119
        Me.LabelControl_Data_Publikacji.Text = "Wersja ..."
        '
        'ProgressBar_Info_Pierwszego_Pliku
        '
        Me.ProgressBar_Info_Pierwszego_Pliku.Location = New System.Drawing.Point(14, 258)
        Me.ProgressBar_Info_Pierwszego_Pliku.Name = "ProgressBar_Info_Pierwszego_Pliku"
        Me.ProgressBar_Info_Pierwszego_Pliku.Properties.ShowTitle = True
        Me.ProgressBar_Info_Pierwszego_Pliku.Properties.Step = 1
        Me.ProgressBar_Info_Pierwszego_Pliku.Size = New System.Drawing.Size(641, 25)
        Me.ProgressBar_Info_Pierwszego_Pliku.TabIndex = 118
        '
        'SimpleButton_Rozpocznij_Pobieranie
        '
        Me.SimpleButton_Rozpocznij_Pobieranie.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SimpleButton_Rozpocznij_Pobieranie.Appearance.Options.UseFont = True
        Me.SimpleButton_Rozpocznij_Pobieranie.Enabled = False
        Me.SimpleButton_Rozpocznij_Pobieranie.ImageOptions.Image = CType(ImageResources.GetBitmap006(), System.Drawing.Image)
        Me.SimpleButton_Rozpocznij_Pobieranie.Location = New System.Drawing.Point(378, 355)
        Me.SimpleButton_Rozpocznij_Pobieranie.Name = "SimpleButton_Rozpocznij_Pobieranie"
        Me.SimpleButton_Rozpocznij_Pobieranie.Size = New System.Drawing.Size(169, 31)
        Me.SimpleButton_Rozpocznij_Pobieranie.TabIndex = 1
        Me.SimpleButton_Rozpocznij_Pobieranie.Text = "Pobierz wszystkie pliki ..."
        '
        'HyperLinkEdit_Pliki_Do_Pobrania
        '
        Me.HyperLinkEdit_Pliki_Do_Pobrania.Location = New System.Drawing.Point(18, 355)
        Me.HyperLinkEdit_Pliki_Do_Pobrania.Name = "HyperLinkEdit_Pliki_Do_Pobrania"
        Me.HyperLinkEdit_Pliki_Do_Pobrania.Size = New System.Drawing.Size(73, 22)
        Me.HyperLinkEdit_Pliki_Do_Pobrania.TabIndex = 2
        Me.HyperLinkEdit_Pliki_Do_Pobrania.Text = "12 / 0 plików"
        Me.HyperLinkEdit_Pliki_Do_Pobrania.Visible = False
        '
        'XtraGroupControl2
        '
        Me.XtraGroupControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XtraGroupControl2.Controls.Add(Me.List_Log_Pobierania)
        Me.XtraGroupControl2.Location = New System.Drawing.Point(4, 392)
        Me.XtraGroupControl2.Name = "XtraGroupControl2"
        Me.XtraGroupControl2.Size = New System.Drawing.Size(667, 219)
        Me.XtraGroupControl2.TabIndex = 269
        Me.XtraGroupControl2.Text = "Log z pobieranie"
        '
        'List_Log_Pobierania
        '
        Me.List_Log_Pobierania.Appearance.Options.UseTextOptions = True
        Me.List_Log_Pobierania.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.List_Log_Pobierania.Dock = System.Windows.Forms.DockStyle.Fill
        Me.List_Log_Pobierania.ItemAutoHeight = True
        Me.List_Log_Pobierania.Location = New System.Drawing.Point(2, 23)
        Me.List_Log_Pobierania.Name = "List_Log_Pobierania"
        Me.List_Log_Pobierania.Size = New System.Drawing.Size(663, 194)
        Me.List_Log_Pobierania.TabIndex = 0
        '
        'BT_Formularz_Logu
        '
        Me.BT_Formularz_Logu.ImageOptions.Image = CType(ImageResources.GetBitmap203(), System.Drawing.Image)
        Me.BT_Formularz_Logu.Location = New System.Drawing.Point(553, 355)
        Me.BT_Formularz_Logu.Name = "BT_Formularz_Logu"
        Me.BT_Formularz_Logu.Size = New System.Drawing.Size(106, 31)
        Me.BT_Formularz_Logu.TabIndex = 270
        Me.BT_Formularz_Logu.Text = "Log"
        '
        'Modul_Aktualizacja_Wersja_Programu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(678, 615)
        Me.Controls.Add(Me.BT_Formularz_Logu)
        Me.Controls.Add(Me.XtraGroupControl2)
        Me.Controls.Add(Me.HyperLinkEdit_Pliki_Do_Pobrania)
        Me.Controls.Add(Me.SimpleButton_Rozpocznij_Pobieranie)
        Me.Controls.Add(Me.XtraGroupControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("Modul_Aktualizacja_Wersja_Programu.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Modul_Aktualizacja_Wersja_Programu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pobieranie"
        CType(Me.XtraGroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraGroupControl1.ResumeLayout(False)
        Me.XtraGroupControl1.PerformLayout()
        CType(Me.LabelControl_Wersja_Modul.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressBar_Pobieranie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Memo_Opis_Zmian.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LabelControl_Wersja_Programu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressBar_Info_Pierwszego_Pliku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraGroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraGroupControl2.ResumeLayout(False)
        CType(Me.List_Log_Pobierania, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents XtraGroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SimpleButton_Rozpocznij_Pobieranie As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl_Data_Publikacji As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProgressBar_Info_Pierwszego_Pliku As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl_Suma_Plikow As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl_Nazwa_Programu As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl_Wersja_Programu As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents LabelControl_Numer_Wersji As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl_Nazwa_Modulu As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents HyperLinkEdit_Pliki_Do_Pobrania As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl_Info_Postepu As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Memo_Opis_Zmian As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProgressBar_Pobieranie As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents XtraGroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents List_Log_Pobierania As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents LabelControl_Duzy_Pobieranie As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BT_Formularz_Logu As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl_Wersja_Modul As DevExpress.XtraEditors.HyperLinkEdit
End Class
