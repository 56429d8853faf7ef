<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial NotInheritable Class NavigationHostForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form sustituye a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.NavigationPane = New DevExpress.XtraBars.Navigation.NavigationPane()
        Me.FirstPage = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.OptionsPage = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.EnableCheck = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.NavigationPane, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationPane.SuspendLayout()
        Me.OptionsPage.SuspendLayout()
        CType(Me.EnableCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'NavigationPane
        '
        Me.NavigationPane.Controls.Add(Me.FirstPage)
        Me.NavigationPane.Controls.Add(Me.OptionsPage)
        Me.NavigationPane.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationPane.Location = New System.Drawing.Point(0, 0)
        Me.NavigationPane.Name = "NavigationPane1"
        Me.NavigationPane.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.FirstPage, Me.OptionsPage})
        Me.NavigationPane.RegularSize = New System.Drawing.Size(710, 494)
        Me.NavigationPane.SelectedPage = Me.OptionsPage
        Me.NavigationPane.Size = New System.Drawing.Size(710, 494)
        Me.NavigationPane.TabIndex = 0
        Me.NavigationPane.Text = "NavigationPane1"
        '
        'FirstPage
        '
        Me.FirstPage.Caption = "NavigationPage1"
        Me.FirstPage.Name = "NavigationPage1"
        Me.FirstPage.Size = New System.Drawing.Size(574, 421)
        '
        'OptionsPage
        '
        Me.OptionsPage.Caption = "NavigationPage2"
        Me.OptionsPage.Controls.Add(Me.EnableCheck)
        Me.OptionsPage.Name = "NavigationPage2"
        Me.OptionsPage.Size = New System.Drawing.Size(574, 421)
        '
        'EnableCheck
        '
        Me.EnableCheck.Location = New System.Drawing.Point(112, 32)
        Me.EnableCheck.Name = "chbproduccion"
        Me.EnableCheck.Properties.Caption = "chbproduccion"
        Me.EnableCheck.Size = New System.Drawing.Size(79, 20)
        Me.EnableCheck.TabIndex = 0
        '
        'NavigationHostForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(710, 494)
        Me.Controls.Add(Me.NavigationPane)
        Me.Name = "adq"
        Me.Text = "adq"
        CType(Me.NavigationPane, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationPane.ResumeLayout(False)
        Me.OptionsPage.ResumeLayout(False)
        CType(Me.EnableCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents NavigationPane As DevExpress.XtraBars.Navigation.NavigationPane
    Friend WithEvents FirstPage As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents OptionsPage As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents EnableCheck As DevExpress.XtraEditors.CheckEdit
End Class
