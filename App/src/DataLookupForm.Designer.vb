<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class DataLookupForm
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    'Wymagane przez projektanta formularzy systemu Windows
    Private components As System.ComponentModel.IContainer

    'UWAGA: następująca procedura jest wymagana przez projektanta formularzy systemu Windows
    'Możesz to zmodyfikować, używając projektanta formularzy systemu Windows.  
    'Nie należy tego modyfikować za pomocą edytora kodu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.FilterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.TableLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.LoadButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.OpenDetailButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CaptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SearchButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RunButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FilterCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilterGroup.SuspendLayout()
        CType(Me.TableLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilterCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FilterGroup
        '
        Me.FilterGroup.Controls.Add(Me.TableLookup)
        Me.FilterGroup.Controls.Add(Me.LoadButton)
        Me.FilterGroup.Controls.Add(Me.CountLabel)
        Me.FilterGroup.Controls.Add(Me.OpenDetailButton)
        Me.FilterGroup.Location = New System.Drawing.Point(24, 75)
        Me.FilterGroup.Name = "FilterGroup"
        Me.FilterGroup.Size = New System.Drawing.Size(514, 79)
        Me.FilterGroup.TabIndex = 590
        Me.FilterGroup.Text = "Wybór:"
        '
        'TableLookup
        '
        Me.TableLookup.Location = New System.Drawing.Point(16, 44)
        Me.TableLookup.Name = "TableLookup"
        Me.TableLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TableLookup.Properties.DropDownRows = 10
        Me.TableLookup.Properties.NullText = String.Empty
        Me.TableLookup.Size = New System.Drawing.Size(228, 20)
        Me.TableLookup.TabIndex = 303
        '
        'LoadButton
        '
        Me.LoadButton.ImageOptions.Image = ImageResources.GetBitmap092()
        Me.LoadButton.Location = New System.Drawing.Point(250, 34)
        Me.LoadButton.Name = "LoadButton"
        Me.LoadButton.Size = New System.Drawing.Size(122, 30)
        Me.LoadButton.TabIndex = 304
        Me.LoadButton.Text = "Pokaż"
        '
        'CountLabel
        '
        Me.CountLabel.Location = New System.Drawing.Point(16, 25)
        Me.CountLabel.Name = "CountLabel"
        Me.CountLabel.Size = New System.Drawing.Size(38, 13)
        Me.CountLabel.TabIndex = 306
        Me.CountLabel.Text = "Zakres:"
        '
        'OpenDetailButton
        '
        Me.OpenDetailButton.ImageOptions.Image = ImageResources.GetBitmap092()
        Me.OpenDetailButton.Location = New System.Drawing.Point(378, 34)
        Me.OpenDetailButton.Name = "OpenDetailButton"
        Me.OpenDetailButton.Size = New System.Drawing.Size(110, 31)
        Me.OpenDetailButton.TabIndex = 582
        Me.OpenDetailButton.Text = "Pokaż         "
        '
        'CaptionLabel
        '
        Me.CaptionLabel.Location = New System.Drawing.Point(24, 30)
        Me.CaptionLabel.Name = "CaptionLabel"
        Me.CaptionLabel.Size = New System.Drawing.Size(51, 13)
        Me.CaptionLabel.TabIndex = 589
        Me.CaptionLabel.Text = "Wyszukaj:"
        '
        'SearchButton
        '
        Me.SearchButton.ImageOptions.Image = ImageResources.GetBitmap092()
        Me.SearchButton.Location = New System.Drawing.Point(408, 41)
        Me.SearchButton.Name = "SearchButton"
        Me.SearchButton.Size = New System.Drawing.Size(132, 30)
        Me.SearchButton.TabIndex = 586
        Me.SearchButton.Text = "Pokaż"
        '
        'RunButton
        '
        Me.RunButton.ImageOptions.Image = ImageResources.LoadBitmap080()
        Me.RunButton.Location = New System.Drawing.Point(288, 41)
        Me.RunButton.Name = "RunButton"
        Me.RunButton.Size = New System.Drawing.Size(114, 30)
        Me.RunButton.TabIndex = 591
        Me.RunButton.Text = "Aktualizuj"
        '
        'FilterCombo
        '
        Me.FilterCombo.Location = New System.Drawing.Point(24, 47)
        Me.FilterCombo.Name = "FilterCombo"
        Me.FilterCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FilterCombo.Properties.DropDownRows = 12
        Me.FilterCombo.Size = New System.Drawing.Size(258, 20)
        Me.FilterCombo.TabIndex = 592
        '
        'DataLookupForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(559, 175)
        Me.Controls.Add(Me.FilterCombo)
        Me.Controls.Add(Me.RunButton)
        Me.Controls.Add(Me.FilterGroup)
        Me.Controls.Add(Me.CaptionLabel)
        Me.Controls.Add(Me.SearchButton)
        Me.Name = "Ścieżka"
        Me.Text = "Ścieżka"
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilterGroup.ResumeLayout(False)
        Me.FilterGroup.PerformLayout()
        CType(Me.TableLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilterCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TableLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LoadButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OpenDetailButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SearchButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RunButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FilterCombo As DevExpress.XtraEditors.ComboBoxEdit
End Class
