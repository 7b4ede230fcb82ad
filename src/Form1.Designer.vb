Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SearchNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SearchButton As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents AddButton As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LSIDsTextBox As System.Windows.Forms.TextBox
    Friend WithEvents GetAttrButton As System.Windows.Forms.Button
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ResultsGrid As System.Windows.Forms.DataGrid
    Friend WithEvents ClearButton As System.Windows.Forms.Button
    Friend WithEvents AttributesTree As System.Windows.Forms.TreeView
    Friend WithEvents GetAllButton As System.Windows.Forms.Button
    Friend WithEvents ViewLocalDBButton As System.Windows.Forms.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ResultsGrid = New System.Windows.Forms.DataGrid
        Me.AddButton = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.SearchButton = New System.Windows.Forms.Button
        Me.SearchNameTextBox = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.AttributesTree = New System.Windows.Forms.TreeView
        Me.ClearButton = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.GetAttrButton = New System.Windows.Forms.Button
        Me.LSIDsTextBox = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.CloseButton = New System.Windows.Forms.Button
        Me.GetAllButton = New System.Windows.Forms.Button
        Me.ViewLocalDBButton = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        CType(Me.ResultsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.ResultsGrid)
        Me.GroupBox1.Controls.Add(Me.AddButton)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.SearchButton)
        Me.GroupBox1.Controls.Add(Me.SearchNameTextBox)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(632, 232)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Norsator Names Web Service"
        '
        'ResultsGrid
        '
        Me.ResultsGrid.AllowNavigation = False
        Me.ResultsGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ResultsGrid.CaptionVisible = False
        Me.ResultsGrid.DataMember = ""
        Me.ResultsGrid.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.ResultsGrid.Location = New System.Drawing.Point(24, 72)
        Me.ResultsGrid.Name = "ResultsGrid"
        Me.ResultsGrid.PreferredColumnWidth = 150
        Me.ResultsGrid.RowHeadersVisible = False
        Me.ResultsGrid.RowHeaderWidth = 75
        Me.ResultsGrid.Size = New System.Drawing.Size(520, 152)
        Me.ResultsGrid.TabIndex = 6
        '
        'AddButton
        '
        Me.AddButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AddButton.Location = New System.Drawing.Point(552, 200)
        Me.AddButton.Name = "AddButton"
        Me.AddButton.TabIndex = 5
        Me.AddButton.Text = "Add All V"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(24, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Results"
        '
        'SearchButton
        '
        Me.SearchButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SearchButton.Location = New System.Drawing.Point(552, 24)
        Me.SearchButton.Name = "SearchButton"
        Me.SearchButton.TabIndex = 2
        Me.SearchButton.Text = "Search"
        '
        'SearchNameTextBox
        '
        Me.SearchNameTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SearchNameTextBox.Location = New System.Drawing.Point(112, 24)
        Me.SearchNameTextBox.Name = "SearchNameTextBox"
        Me.SearchNameTextBox.Size = New System.Drawing.Size(432, 20)
        Me.SearchNameTextBox.TabIndex = 1
        Me.SearchNameTextBox.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Search for name"
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.AttributesTree)
        Me.GroupBox2.Controls.Add(Me.ClearButton)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.GetAttrButton)
        Me.GroupBox2.Controls.Add(Me.LSIDsTextBox)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 256)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(632, 384)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Norsator Weeds Web Service"
        '
        'AttributesTree
        '
        Me.AttributesTree.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AttributesTree.ImageIndex = -1
        Me.AttributesTree.LabelEdit = True
        Me.AttributesTree.Location = New System.Drawing.Point(16, 136)
        Me.AttributesTree.Name = "AttributesTree"
        Me.AttributesTree.SelectedImageIndex = -1
        Me.AttributesTree.Size = New System.Drawing.Size(584, 232)
        Me.AttributesTree.TabIndex = 6
        '
        'ClearButton
        '
        Me.ClearButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ClearButton.Location = New System.Drawing.Point(208, 88)
        Me.ClearButton.Name = "ClearButton"
        Me.ClearButton.TabIndex = 5
        Me.ClearButton.Text = "Clear"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(16, 120)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Traits"
        '
        'GetAttrButton
        '
        Me.GetAttrButton.Location = New System.Drawing.Point(88, 88)
        Me.GetAttrButton.Name = "GetAttrButton"
        Me.GetAttrButton.Size = New System.Drawing.Size(104, 23)
        Me.GetAttrButton.TabIndex = 2
        Me.GetAttrButton.Text = "Get Traits"
        '
        'LSIDsTextBox
        '
        Me.LSIDsTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LSIDsTextBox.Location = New System.Drawing.Point(88, 24)
        Me.LSIDsTextBox.Multiline = True
        Me.LSIDsTextBox.Name = "LSIDsTextBox"
        Me.LSIDsTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.LSIDsTextBox.Size = New System.Drawing.Size(512, 56)
        Me.LSIDsTextBox.TabIndex = 1
        Me.LSIDsTextBox.Text = ""
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Weed LSIDs"
        '
        'CloseButton
        '
        Me.CloseButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CloseButton.Location = New System.Drawing.Point(568, 648)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.TabIndex = 2
        Me.CloseButton.Text = "Close"
        '
        'GetAllButton
        '
        Me.GetAllButton.Location = New System.Drawing.Point(32, 648)
        Me.GetAllButton.Name = "GetAllButton"
        Me.GetAllButton.Size = New System.Drawing.Size(120, 23)
        Me.GetAllButton.TabIndex = 3
        Me.GetAllButton.Text = "Get All Weed Data"
        '
        'ViewLocalDBButton
        '
        Me.ViewLocalDBButton.Location = New System.Drawing.Point(168, 648)
        Me.ViewLocalDBButton.Name = "ViewLocalDBButton"
        Me.ViewLocalDBButton.Size = New System.Drawing.Size(96, 23)
        Me.ViewLocalDBButton.TabIndex = 4
        Me.ViewLocalDBButton.Text = "View Local DB"
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(648, 677)
        Me.Controls.Add(Me.ViewLocalDBButton)
        Me.Controls.Add(Me.GetAllButton)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Form1"
        Me.Text = "Weeds Web Service Sample App"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.ResultsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
