<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportOptionsForm7
    Inherits DevExpress.XtraEditors.XtraForm

    'Form substitui Dispose para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'É necessário ao Designer de Windows Forms
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportOptionsForm7))
        Me.grupoPeriodo = New DevExpress.XtraEditors.GroupControl()
        Me.bPesquisaArquivos = New DevExpress.XtraEditors.SimpleButton()
        Me.sbVisualizar = New DevExpress.XtraEditors.SimpleButton()
        Me.bImprimir = New DevExpress.XtraEditors.SimpleButton()
        Me.grupoFiltros = New DevExpress.XtraEditors.GroupControl()
        Me.ckUnidade = New DevExpress.XtraEditors.CheckEdit()
        Me.cbUnidade = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lbUnidade = New DevExpress.XtraEditors.LabelControl()
        Me.ckSubGrupoA = New DevExpress.XtraEditors.CheckEdit()
        Me.cbSubGrupoA = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lbSubGrupoA = New DevExpress.XtraEditors.LabelControl()
        Me.ckGrupo = New DevExpress.XtraEditors.CheckEdit()
        Me.cbGrupo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lbGrupo = New DevExpress.XtraEditors.LabelControl()
        Me.grupoParametros = New DevExpress.XtraEditors.GroupControl()
        Me.ckFiliais = New DevExpress.XtraEditors.LabelControl()
        Me.tbFiliais = New DevExpress.XtraEditors.TextEdit()
        Me.tbSairFiltroAdicional = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.grupoPeriodo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grupoPeriodo.SuspendLayout()
        CType(Me.grupoFiltros, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grupoFiltros.SuspendLayout()
        CType(Me.ckUnidade.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbUnidade.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckSubGrupoA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbSubGrupoA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ckGrupo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbGrupo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grupoParametros, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grupoParametros.SuspendLayout()
        CType(Me.tbFiliais.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grupoPeriodo
        '
        Me.grupoPeriodo.Controls.Add(Me.bPesquisaArquivos)
        Me.grupoPeriodo.Location = New System.Drawing.Point(5, 12)
        Me.grupoPeriodo.Name = "grupoPeriodo"
        Me.grupoPeriodo.Size = New System.Drawing.Size(454, 70)
        Me.grupoPeriodo.TabIndex = 0
        Me.grupoPeriodo.Text = "Filial"
        '
        'bPesquisaArquivos
        '
        Me.bPesquisaArquivos.ImageOptions.Image = ImageResources.GetBitmap42()
        Me.bPesquisaArquivos.Location = New System.Drawing.Point(97, 32)
        Me.bPesquisaArquivos.Name = "bPesquisaArquivos"
        Me.bPesquisaArquivos.Size = New System.Drawing.Size(339, 26)
        Me.bPesquisaArquivos.TabIndex = 11
        Me.bPesquisaArquivos.TabStop = False
        Me.bPesquisaArquivos.Text = "Clique aqui para selecionar a Empresa e Filial"
        Me.bPesquisaArquivos.ToolTip = "O período deverá ser do mesmo mês e o ano só será aceito de um ano anterior"
        '
        'sbVisualizar
        '
        Me.sbVisualizar.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.sbVisualizar.Location = New System.Drawing.Point(5, 213)
        Me.sbVisualizar.Name = "sbVisualizar"
        Me.sbVisualizar.Size = New System.Drawing.Size(108, 31)
        Me.sbVisualizar.TabIndex = 1
        Me.sbVisualizar.Text = "Visualizar"
        '
        'bImprimir
        '
        Me.bImprimir.ImageOptions.Image = ImageResources.GetBitmap090()
        Me.bImprimir.Location = New System.Drawing.Point(5, 252)
        Me.bImprimir.Name = "bImprimir"
        Me.bImprimir.Size = New System.Drawing.Size(108, 31)
        Me.bImprimir.TabIndex = 2
        Me.bImprimir.Text = "Imprimir"
        '
        'grupoFiltros
        '
        Me.grupoFiltros.Controls.Add(Me.ckUnidade)
        Me.grupoFiltros.Controls.Add(Me.cbUnidade)
        Me.grupoFiltros.Controls.Add(Me.lbUnidade)
        Me.grupoFiltros.Controls.Add(Me.ckSubGrupoA)
        Me.grupoFiltros.Controls.Add(Me.cbSubGrupoA)
        Me.grupoFiltros.Controls.Add(Me.lbSubGrupoA)
        Me.grupoFiltros.Controls.Add(Me.ckGrupo)
        Me.grupoFiltros.Controls.Add(Me.cbGrupo)
        Me.grupoFiltros.Controls.Add(Me.lbGrupo)
        Me.grupoFiltros.Location = New System.Drawing.Point(5, 88)
        Me.grupoFiltros.Name = "grupoFiltros"
        Me.grupoFiltros.Size = New System.Drawing.Size(454, 119)
        Me.grupoFiltros.TabIndex = 10
        Me.grupoFiltros.Text = "Filtros"
        '
        'ckUnidade
        '
        Me.ckUnidade.Location = New System.Drawing.Point(364, 87)
        Me.ckUnidade.Name = "ckUnidade"
        Me.ckUnidade.Properties.Caption = "Cod"
        Me.ckUnidade.Size = New System.Drawing.Size(77, 20)
        Me.ckUnidade.TabIndex = 108
        '
        'cbUnidade
        '
        Me.cbUnidade.Location = New System.Drawing.Point(97, 85)
        Me.cbUnidade.Name = "cbUnidade"
        Me.cbUnidade.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbUnidade.Properties.Items.AddRange(New Object() {"TODAS", "(CTD) CAIXAS", "(FD) FRASCOS", "(GFA) GARRAFA", "(KG) KILOGRAMA", "(L) LITRO", "(MÇ) MAÇO", "(UN) UNIDADE", "(PT) PACOTE", "(PR) PARES"})
        Me.cbUnidade.Size = New System.Drawing.Size(258, 20)
        Me.cbUnidade.TabIndex = 106
        '
        'lbUnidade
        '
        Me.lbUnidade.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lbUnidade.Location = New System.Drawing.Point(13, 88)
        Me.lbUnidade.Name = "lbUnidade"
        Me.lbUnidade.Size = New System.Drawing.Size(54, 13)
        Me.lbUnidade.TabIndex = 107
        Me.lbUnidade.Text = "Unidade:"
        '
        'ckSubGrupoA
        '
        Me.ckSubGrupoA.Location = New System.Drawing.Point(364, 61)
        Me.ckSubGrupoA.Name = "ckSubGrupoA"
        Me.ckSubGrupoA.Properties.Caption = "Cod"
        Me.ckSubGrupoA.Size = New System.Drawing.Size(77, 20)
        Me.ckSubGrupoA.TabIndex = 104
        '
        'cbSubGrupoA
        '
        Me.cbSubGrupoA.Location = New System.Drawing.Point(97, 59)
        Me.cbSubGrupoA.Name = "cbSubGrupoA"
        Me.cbSubGrupoA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbSubGrupoA.Properties.Items.AddRange(New Object() {"TODAS", "(CTD) CAIXAS", "(FD) FRASCOS", "(GFA) GARRAFA", "(KG) KILOGRAMA", "(L) LITRO", "(MÇ) MAÇO", "(UN) UNIDADE", "(PT) PACOTE", "(PR) PARES"})
        Me.cbSubGrupoA.Size = New System.Drawing.Size(258, 20)
        Me.cbSubGrupoA.TabIndex = 100
        '
        'lbSubGrupoA
        '
        Me.lbSubGrupoA.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lbSubGrupoA.Location = New System.Drawing.Point(13, 62)
        Me.lbSubGrupoA.Name = "lbSubGrupoA"
        Me.lbSubGrupoA.Size = New System.Drawing.Size(54, 13)
        Me.lbSubGrupoA.TabIndex = 101
        Me.lbSubGrupoA.Text = "Sub.Grupo 1:"
        '
        'ckGrupo
        '
        Me.ckGrupo.Location = New System.Drawing.Point(364, 34)
        Me.ckGrupo.Name = "ckGrupo"
        Me.ckGrupo.Properties.Caption = "Cod"
        Me.ckGrupo.Size = New System.Drawing.Size(77, 20)
        Me.ckGrupo.TabIndex = 99
        '
        'cbGrupo
        '
        Me.cbGrupo.Location = New System.Drawing.Point(97, 33)
        Me.cbGrupo.Name = "cbGrupo"
        Me.cbGrupo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbGrupo.Properties.Items.AddRange(New Object() {"TODAS", "(CTD) CAIXAS", "(FD) FRASCOS", "(GFA) GARRAFA", "(KG) KILOGRAMA", "(L) LITRO", "(MÇ) MAÇO", "(UN) UNIDADE", "(PT) PACOTE", "(PR) PARES"})
        Me.cbGrupo.Size = New System.Drawing.Size(258, 20)
        Me.cbGrupo.TabIndex = 95
        '
        'lbGrupo
        '
        Me.lbGrupo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lbGrupo.Location = New System.Drawing.Point(13, 36)
        Me.lbGrupo.Name = "lbGrupo"
        Me.lbGrupo.Size = New System.Drawing.Size(54, 13)
        Me.lbGrupo.TabIndex = 96
        Me.lbGrupo.Text = "Grupo:"
        '
        'grupoParametros
        '
        Me.grupoParametros.Controls.Add(Me.ckFiliais)
        Me.grupoParametros.Controls.Add(Me.tbFiliais)
        Me.grupoParametros.Controls.Add(Me.tbSairFiltroAdicional)
        Me.grupoParametros.Location = New System.Drawing.Point(119, 213)
        Me.grupoParametros.Name = "grupoParametros"
        Me.grupoParametros.Size = New System.Drawing.Size(340, 70)
        Me.grupoParametros.TabIndex = 11
        Me.grupoParametros.Text = "Parametros"
        '
        'ckFiliais
        '
        Me.ckFiliais.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ckFiliais.Location = New System.Drawing.Point(15, 25)
        Me.ckFiliais.Name = "ckFiliais"
        Me.ckFiliais.Size = New System.Drawing.Size(124, 13)
        Me.ckFiliais.TabIndex = 269
        Me.ckFiliais.Text = "Filiais dos 5 ultimos anos:"
        '
        'tbFiliais
        '
        Me.tbFiliais.Location = New System.Drawing.Point(15, 44)
        Me.tbFiliais.Name = "tbFiliais"
        Me.tbFiliais.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.tbFiliais.Size = New System.Drawing.Size(292, 20)
        Me.tbFiliais.TabIndex = 267
        '
        'tbSairFiltroAdicional
        '
        Me.tbSairFiltroAdicional.Location = New System.Drawing.Point(307, 44)
        Me.tbSairFiltroAdicional.Name = "tbSairFiltroAdicional"
        Me.tbSairFiltroAdicional.Size = New System.Drawing.Size(23, 19)
        Me.tbSairFiltroAdicional.TabIndex = 268
        Me.tbSairFiltroAdicional.Text = "..."
        '
        'ReportOptionsForm7
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(466, 290)
        Me.Controls.Add(Me.grupoParametros)
        Me.Controls.Add(Me.grupoFiltros)
        Me.Controls.Add(Me.bImprimir)
        Me.Controls.Add(Me.sbVisualizar)
        Me.Controls.Add(Me.grupoPeriodo)
        Me.IconOptions.Icon = CType(resources.GetObject("IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "ReportOptionsForm7"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Extrato de cobrança, desembolso e clientes"
        CType(Me.grupoPeriodo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grupoPeriodo.ResumeLayout(False)
        CType(Me.grupoFiltros, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grupoFiltros.ResumeLayout(False)
        Me.grupoFiltros.PerformLayout()
        CType(Me.ckUnidade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbUnidade.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckSubGrupoA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbSubGrupoA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ckGrupo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbGrupo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grupoParametros, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grupoParametros.ResumeLayout(False)
        Me.grupoParametros.PerformLayout()
        CType(Me.tbFiliais.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grupoPeriodo As DevExpress.XtraEditors.GroupControl
    Friend WithEvents sbVisualizar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents bImprimir As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grupoFiltros As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ckUnidade As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cbUnidade As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lbUnidade As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ckSubGrupoA As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cbSubGrupoA As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lbSubGrupoA As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ckGrupo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cbGrupo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lbGrupo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents bPesquisaArquivos As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents grupoParametros As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ckFiliais As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tbFiliais As DevExpress.XtraEditors.TextEdit
    Friend WithEvents tbSairFiltroAdicional As DevExpress.XtraEditors.SimpleButton
End Class
