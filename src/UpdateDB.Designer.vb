Partial Class UpdateDB
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents UpdateButton As System.Windows.Forms.Button
    Friend WithEvents RecordsGrid As System.Windows.Forms.DataGrid
    Friend WithEvents GetNewRecords As System.Windows.Forms.Button
    Friend WithEvents CloseBtn As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lastUpdateText As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ChangeDBButton As System.Windows.Forms.Button
    Friend WithEvents DatabaseFileTextbox As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CategoryCombo As System.Windows.Forms.ComboBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.UpdateButton = New System.Windows.Forms.Button
        Me.CloseBtn = New System.Windows.Forms.Button
        Me.RecordsGrid = New System.Windows.Forms.DataGrid
        Me.GetNewRecords = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.lastUpdateText = New System.Windows.Forms.TextBox
        Me.DatabaseFileTextbox = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.ChangeDBButton = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.CategoryCombo = New System.Windows.Forms.ComboBox
        CType(Me.RecordsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UpdateButton
        '
        Me.UpdateButton.Enabled = False
        Me.UpdateButton.Location = New System.Drawing.Point(360, 216)
        Me.UpdateButton.Name = "UpdateButton"
        Me.UpdateButton.TabIndex = 7
        Me.UpdateButton.Text = "Update DB"
        '
        'CloseBtn
        '
        Me.CloseBtn.Location = New System.Drawing.Point(448, 216)
        Me.CloseBtn.Name = "CloseBtn"
        Me.CloseBtn.TabIndex = 8
        Me.CloseBtn.Text = "Close"
        '
        'RecordsGrid
        '
        Me.RecordsGrid.CaptionVisible = False
        Me.RecordsGrid.DataMember = ""
        Me.RecordsGrid.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.RecordsGrid.Location = New System.Drawing.Point(8, 96)
        Me.RecordsGrid.Name = "RecordsGrid"
        Me.RecordsGrid.ReadOnly = True
        Me.RecordsGrid.Size = New System.Drawing.Size(512, 112)
        Me.RecordsGrid.TabIndex = 6
        '
        'GetNewRecords
        '
        Me.GetNewRecords.Location = New System.Drawing.Point(8, 64)
        Me.GetNewRecords.Name = "GetNewRecords"
        Me.GetNewRecords.Size = New System.Drawing.Size(136, 23)
        Me.GetNewRecords.TabIndex = 3
        Me.GetNewRecords.Text = "Get new records"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(248, 64)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 16)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Last updated"
        '
        'lastUpdateText
        '
        Me.lastUpdateText.Location = New System.Drawing.Point(336, 64)
        Me.lastUpdateText.Name = "lastUpdateText"
        Me.lastUpdateText.ReadOnly = True
        Me.lastUpdateText.Size = New System.Drawing.Size(184, 20)
        Me.lastUpdateText.TabIndex = 5
        Me.lastUpdateText.Text = ""
        '
        'DatabaseFileTextbox
        '
        Me.DatabaseFileTextbox.Location = New System.Drawing.Point(96, 6)
        Me.DatabaseFileTextbox.Name = "DatabaseFileTextbox"
        Me.DatabaseFileTextbox.ReadOnly = True
        Me.DatabaseFileTextbox.Size = New System.Drawing.Size(360, 20)
        Me.DatabaseFileTextbox.TabIndex = 0
        Me.DatabaseFileTextbox.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 16)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Database"
        '
        'ChangeDBButton
        '
        Me.ChangeDBButton.Location = New System.Drawing.Point(456, 6)
        Me.ChangeDBButton.Name = "ChangeDBButton"
        Me.ChangeDBButton.Size = New System.Drawing.Size(64, 20)
        Me.ChangeDBButton.TabIndex = 1
        Me.ChangeDBButton.Text = "Change..."
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Category"
        '
        'CategoryCombo
        '
        Me.CategoryCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CategoryCombo.Location = New System.Drawing.Point(96, 32)
        Me.CategoryCombo.Name = "CategoryCombo"
        Me.CategoryCombo.Size = New System.Drawing.Size(240, 21)
        Me.CategoryCombo.TabIndex = 2
        '
        'UpdateDB
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(528, 247)
        Me.Controls.Add(Me.CategoryCombo)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ChangeDBButton)
        Me.Controls.Add(Me.DatabaseFileTextbox)
        Me.Controls.Add(Me.lastUpdateText)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GetNewRecords)
        Me.Controls.Add(Me.RecordsGrid)
        Me.Controls.Add(Me.CloseBtn)
        Me.Controls.Add(Me.UpdateButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "UpdateDB"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Update DB"
        CType(Me.RecordsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
