''' <summary>
''' Layout for the forms whose designer layout is in no piece: their InitializeComponent is written
''' from the controls and handlers their code uses. Controls flow in reading order, and a button or
''' menu item is captioned with the name of the job it starts.
''' </summary>
Friend Module ControlLayout

    ''' <summary>
    ''' Lays the controls out one after the other in the container, in a panel that scrolls.
    ''' </summary>
    Friend Function PlaceControls(ByVal container As Control, ByVal ParamArray items() As Control) As Control
        Dim layout As New FlowLayoutPanel()
        layout.Dock = DockStyle.Fill
        layout.AutoScroll = True
        layout.Controls.AddRange(items)
        container.Controls.Add(layout)
        Return container
    End Function

    ''' <summary>
    ''' A panel along the bottom of the form that holds the controls one after the other.
    ''' </summary>
    Friend Function DockedPanel(ByVal ParamArray items() As Control) As Control
        Dim panel As New DevExpress.XtraEditors.PanelControl()
        panel.Dock = DockStyle.Bottom
        panel.Height = 160
        Return PlaceControls(panel, items)
    End Function

    ''' <summary>
    ''' A group box sized for a few rows of the controls. The group is created here unless the form
    ''' declares it.
    ''' </summary>
    Friend Function ControlGroup(ByVal group As DevExpress.XtraEditors.GroupControl, ByVal ParamArray items() As Control) As Control
        If group Is Nothing Then group = New DevExpress.XtraEditors.GroupControl()
        group.Size = New Size(430, 110)
        Return PlaceControls(group, items)
    End Function

    ''' <summary>
    ''' A button that starts the job on its click. The button is created here unless the form
    ''' declares it.
    ''' </summary>
    Friend Function JobButton(ByVal job As EventHandler, Optional ByVal button As DevExpress.XtraEditors.SimpleButton = Nothing) As Control
        If button Is Nothing Then button = New DevExpress.XtraEditors.SimpleButton()
        button.Text = job.Method.Name
        button.AutoSize = True
        AddHandler button.Click, job
        Return button
    End Function

    ''' <summary>
    ''' A context menu with one item for each job.
    ''' </summary>
    Friend Function JobMenu(ByVal ParamArray jobs() As EventHandler) As ContextMenuStrip
        Dim menu As New ContextMenuStrip()
        For Each job As EventHandler In jobs
            menu.Items.Add(job.Method.Name, Nothing, job)
        Next
        Return menu
    End Function

End Module
