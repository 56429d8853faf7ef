<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LauncherForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione di Windows Form
    'Può essere modificata in Progettazione di Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LauncherForm))
        Dim SuperToolTip56 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem56 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem112 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip57 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem57 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip58 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem58 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip59 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem59 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip60 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem60 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip61 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem61 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip62 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem62 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip63 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem63 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip64 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem64 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip65 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem65 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem113 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.GroupDatabase = New DevExpress.XtraEditors.GroupControl()
        Me.BTNCreateDatabase = New DevExpress.XtraEditors.SimpleButton()
        Me.npass = New DevExpress.XtraEditors.CheckEdit()
        Me.TxtNuovoDatabase = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.TxtNumeroSessione = New DevExpress.XtraEditors.TextEdit()
        Me.lblnumerosessione = New DevExpress.XtraEditors.LabelControl()
        Me.btmodificanome = New DevExpress.XtraEditors.SimpleButton()
        Me.labmodifica = New DevExpress.XtraEditors.SimpleButton()
        Me.Aziende = New DevExpress.XtraEditors.SimpleButton()
        Me.Documenti = New DevExpress.XtraEditors.SimpleButton()
        Me.Prodotti = New DevExpress.XtraEditors.SimpleButton()
        Me.Spesometro = New DevExpress.XtraEditors.SimpleButton()
        Me.Bilancio = New DevExpress.XtraEditors.SimpleButton()
        Me.Contabilita = New DevExpress.XtraEditors.SimpleButton()
        Me.Quiz = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.GroupDatabase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupDatabase.SuspendLayout()
        CType(Me.npass.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtNuovoDatabase.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtNumeroSessione.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupDatabase
        '
        Me.GroupDatabase.Controls.Add(Me.BTNCreateDatabase)
        Me.GroupDatabase.Controls.Add(Me.npass)
        Me.GroupDatabase.Controls.Add(Me.TxtNuovoDatabase)
        Me.GroupDatabase.Controls.Add(Me.LabelControl1)
        Me.GroupDatabase.Controls.Add(Me.TxtNumeroSessione)
        Me.GroupDatabase.Controls.Add(Me.lblnumerosessione)
        Me.GroupDatabase.Location = New System.Drawing.Point(3, 3)
        Me.GroupDatabase.Name = "GroupDatabase"
        Me.GroupDatabase.Size = New System.Drawing.Size(264, 126)
        Me.GroupDatabase.TabIndex = 0
        Me.GroupDatabase.Text = "Database"
        '
        'BTNCreateDatabase
        '
        Me.BTNCreateDatabase.Image = CType(resources.GetObject("BTNCreateDatabase.Image"), System.Drawing.Image)
        Me.BTNCreateDatabase.Location = New System.Drawing.Point(66, 85)
        Me.BTNCreateDatabase.Name = "BTNCreateDatabase"
        Me.BTNCreateDatabase.Size = New System.Drawing.Size(137, 27)
        ToolTipTitleItem56.Text = "Informazioni"
        ToolTipItem112.LeftIndent = 6
        ToolTipItem112.Text = "Crea il database di localizzazione per la sessione indicata"
        SuperToolTip56.Items.Add(ToolTipTitleItem56)
        SuperToolTip56.Items.Add(ToolTipItem112)
        Me.BTNCreateDatabase.SuperTip = SuperToolTip56
        Me.BTNCreateDatabase.TabIndex = 2
        Me.BTNCreateDatabase.Text = "Crea Database"
        '
        'npass
        '
        Me.npass.EditValue = True
        Me.npass.Location = New System.Drawing.Point(125, 25)
        Me.npass.Name = "npass"
        Me.npass.Properties.Caption = "Con credenziali"
        Me.npass.Size = New System.Drawing.Size(128, 19)
        Me.npass.TabIndex = 301
        '
        'TxtNuovoDatabase
        '
        Me.TxtNuovoDatabase.Location = New System.Drawing.Point(66, 50)
        Me.TxtNuovoDatabase.Name = "TxtNuovoDatabase"
        Me.TxtNuovoDatabase.Size = New System.Drawing.Size(184, 20)
        Me.TxtNuovoDatabase.TabIndex = 4
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(11, 53)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(38, 13)
        Me.LabelControl1.TabIndex = 5
        Me.LabelControl1.Text = "Nome DB"
        '
        'TxtNumeroSessione
        '
        Me.TxtNumeroSessione.Location = New System.Drawing.Point(66, 24)
        Me.TxtNumeroSessione.Name = "TxtNumeroSessione"
        Me.TxtNumeroSessione.Size = New System.Drawing.Size(53, 20)
        Me.TxtNumeroSessione.TabIndex = 2
        '
        'lblnumerosessione
        '
        Me.lblnumerosessione.Location = New System.Drawing.Point(11, 27)
        Me.lblnumerosessione.Name = "lblnumerosessione"
        Me.lblnumerosessione.Size = New System.Drawing.Size(39, 13)
        Me.lblnumerosessione.TabIndex = 3
        Me.lblnumerosessione.Text = "Sessione"
        '
        'btmodificanome
        '
        Me.btmodificanome.Image = ImageResources.GetBitmap410()
        Me.btmodificanome.Location = New System.Drawing.Point(273, 3)
        Me.btmodificanome.Name = "btmodificanome"
        Me.btmodificanome.Size = New System.Drawing.Size(188, 27)
        ToolTipTitleItem57.Text = "Informazioni"
        SuperToolTip57.Items.Add(ToolTipTitleItem57)
        Me.btmodificanome.SuperTip = SuperToolTip57
        Me.btmodificanome.TabIndex = 82
        Me.btmodificanome.Text = "Modifica nome"
        '
        'labmodifica
        '
        Me.labmodifica.Image = ImageResources.GetBitmap410()
        Me.labmodifica.Location = New System.Drawing.Point(273, 36)
        Me.labmodifica.Name = "labmodifica"
        Me.labmodifica.Size = New System.Drawing.Size(188, 27)
        ToolTipTitleItem58.Text = "Informazioni"
        SuperToolTip58.Items.Add(ToolTipTitleItem58)
        Me.labmodifica.SuperTip = SuperToolTip58
        Me.labmodifica.TabIndex = 83
        Me.labmodifica.Text = "Aggiungi nome"
        '
        'Aziende
        '
        Me.Aziende.Image = ImageResources.GetBitmap410()
        Me.Aziende.Location = New System.Drawing.Point(273, 69)
        Me.Aziende.Name = "Aziende"
        Me.Aziende.Size = New System.Drawing.Size(188, 27)
        ToolTipTitleItem59.Text = "Informazioni"
        SuperToolTip59.Items.Add(ToolTipTitleItem59)
        Me.Aziende.SuperTip = SuperToolTip59
        Me.Aziende.TabIndex = 84
        Me.Aziende.Text = "Localizza Azienda"
        '
        'Documenti
        '
        Me.Documenti.Image = ImageResources.GetBitmap410()
        Me.Documenti.Location = New System.Drawing.Point(273, 152)
        Me.Documenti.Name = "Documenti"
        Me.Documenti.Size = New System.Drawing.Size(188, 27)
        ToolTipTitleItem60.Text = "Informazioni"
        SuperToolTip60.Items.Add(ToolTipTitleItem60)
        Me.Documenti.SuperTip = SuperToolTip60
        Me.Documenti.TabIndex = 85
        Me.Documenti.Text = "Localizza Documenti"
        '
        'Prodotti
        '
        Me.Prodotti.Image = ImageResources.GetBitmap410()
        Me.Prodotti.Location = New System.Drawing.Point(273, 185)
        Me.Prodotti.Name = "Prodotti"
        Me.Prodotti.Size = New System.Drawing.Size(188, 27)
        ToolTipTitleItem61.Text = "Informazioni"
        SuperToolTip61.Items.Add(ToolTipTitleItem61)
        Me.Prodotti.SuperTip = SuperToolTip61
        Me.Prodotti.TabIndex = 86
        Me.Prodotti.Text = "Localizza Prodotti"
        '
        'Spesometro
        '
        Me.Spesometro.Image = ImageResources.GetBitmap410()
        Me.Spesometro.Location = New System.Drawing.Point(273, 218)
        Me.Spesometro.Name = "Spesometro"
        Me.Spesometro.Size = New System.Drawing.Size(188, 27)
        ToolTipTitleItem62.Text = "Informazioni"
        SuperToolTip62.Items.Add(ToolTipTitleItem62)
        Me.Spesometro.SuperTip = SuperToolTip62
        Me.Spesometro.TabIndex = 87
        Me.Spesometro.Text = "Localizza Spesometro"
        '
        'Bilancio
        '
        Me.Bilancio.Image = ImageResources.GetBitmap410()
        Me.Bilancio.Location = New System.Drawing.Point(273, 251)
        Me.Bilancio.Name = "Bilancio"
        Me.Bilancio.Size = New System.Drawing.Size(188, 27)
        ToolTipTitleItem63.Text = "Informazioni"
        SuperToolTip63.Items.Add(ToolTipTitleItem63)
        Me.Bilancio.SuperTip = SuperToolTip63
        Me.Bilancio.TabIndex = 88
        Me.Bilancio.Text = "Localizza Analisi contabile"
        '
        'Contabilita
        '
        Me.Contabilita.Image = ImageResources.GetBitmap410()
        Me.Contabilita.Location = New System.Drawing.Point(273, 102)
        Me.Contabilita.Name = "Contabilita"
        Me.Contabilita.Size = New System.Drawing.Size(188, 27)
        ToolTipTitleItem64.Text = "Informazioni"
        SuperToolTip64.Items.Add(ToolTipTitleItem64)
        Me.Contabilita.SuperTip = SuperToolTip64
        Me.Contabilita.TabIndex = 89
        Me.Contabilita.Text = "Localizza Contabilita"
        '
        'Quiz
        '
        Me.Quiz.Image = ImageResources.BitmapResource024()
        Me.Quiz.Location = New System.Drawing.Point(69, 152)
        Me.Quiz.Name = "Quiz"
        Me.Quiz.Size = New System.Drawing.Size(137, 27)
        ToolTipTitleItem65.Text = "Informazioni"
        ToolTipItem113.LeftIndent = 6
        ToolTipItem113.Text = "Apre il modulo Quiz"
        SuperToolTip65.Items.Add(ToolTipTitleItem65)
        SuperToolTip65.Items.Add(ToolTipItem113)
        Me.Quiz.SuperTip = SuperToolTip65
        Me.Quiz.TabIndex = 90
        Me.Quiz.Text = "Quiz"
        '
        'LauncherForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(467, 284)
        Me.Controls.Add(Me.Quiz)
        Me.Controls.Add(Me.Contabilita)
        Me.Controls.Add(Me.Bilancio)
        Me.Controls.Add(Me.Spesometro)
        Me.Controls.Add(Me.Prodotti)
        Me.Controls.Add(Me.Documenti)
        Me.Controls.Add(Me.Aziende)
        Me.Controls.Add(Me.labmodifica)
        Me.Controls.Add(Me.btmodificanome)
        Me.Controls.Add(Me.GroupDatabase)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "LauncherForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Crea Database"
        CType(Me.GroupDatabase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupDatabase.ResumeLayout(False)
        Me.GroupDatabase.PerformLayout()
        CType(Me.npass.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtNuovoDatabase.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtNumeroSessione.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupDatabase As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TxtNuovoDatabase As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtNumeroSessione As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblnumerosessione As DevExpress.XtraEditors.LabelControl
    Friend WithEvents npass As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents BTNCreateDatabase As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btmodificanome As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents labmodifica As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Aziende As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Documenti As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Prodotti As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Spesometro As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Bilancio As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Contabilita As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Quiz As DevExpress.XtraEditors.SimpleButton
End Class
