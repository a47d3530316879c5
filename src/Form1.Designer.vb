<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.EmailsBindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.EmailsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.EmailDataSet = New emailmanager.emailDataSet()
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel()
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox()
        Me.EmailsDataGridView = New System.Windows.Forms.DataGridView()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddNewEmailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditEmailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteKeyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.EmailsTableAdapter = New emailDataSetTableAdapters.emailsTableAdapter()
        Me.TableAdapterManager = New emailDataSetTableAdapters.TableAdapterManager()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox1.SuspendLayout()
        CType(Me.EmailsBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.EmailsBindingNavigator.SuspendLayout()
        CType(Me.EmailsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmailDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmailsDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button14)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.Button4)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.Button22)
        Me.GroupBox1.Controls.Add(Me.Button12)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 24)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(70, 323)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Menu"
        '
        'Button14
        '
        Me.Button14.Image = CType(resources.GetObject("Button14.Image"), System.Drawing.Image)
        Me.Button14.Location = New System.Drawing.Point(15, 280)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(34, 37)
        Me.Button14.TabIndex = 8
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(15, 224)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(34, 36)
        Me.Button2.TabIndex = 7
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.Location = New System.Drawing.Point(15, 172)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(34, 35)
        Me.Button4.TabIndex = 5
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.Location = New System.Drawing.Point(15, 120)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(34, 36)
        Me.Button3.TabIndex = 4
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button22
        '
        Me.Button22.Image = CType(resources.GetObject("Button22.Image"), System.Drawing.Image)
        Me.Button22.Location = New System.Drawing.Point(15, 67)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(34, 35)
        Me.Button22.TabIndex = 3
        Me.Button22.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Image = CType(resources.GetObject("Button12.Image"), System.Drawing.Image)
        Me.Button12.Location = New System.Drawing.Point(15, 17)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(34, 35)
        Me.Button12.TabIndex = 2
        Me.Button12.Tag = "aa"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'EmailsBindingNavigator
        '
        Me.EmailsBindingNavigator.AddNewItem = Nothing
        Me.EmailsBindingNavigator.BindingSource = Me.EmailsBindingSource
        Me.EmailsBindingNavigator.CountItem = Me.BindingNavigatorCountItem
        Me.EmailsBindingNavigator.DeleteItem = Nothing
        Me.EmailsBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem})
        Me.EmailsBindingNavigator.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.EmailsBindingNavigator.Location = New System.Drawing.Point(0, 0)
        Me.EmailsBindingNavigator.MoveFirstItem = Nothing
        Me.EmailsBindingNavigator.MoveLastItem = Nothing
        Me.EmailsBindingNavigator.MoveNextItem = Nothing
        Me.EmailsBindingNavigator.MovePreviousItem = Nothing
        Me.EmailsBindingNavigator.Name = "EmailsBindingNavigator"
        Me.EmailsBindingNavigator.PositionItem = Me.BindingNavigatorPositionItem
        Me.EmailsBindingNavigator.Size = New System.Drawing.Size(580, 21)
        Me.EmailsBindingNavigator.TabIndex = 6
        Me.EmailsBindingNavigator.Text = "BindingNavigator1"
        '
        'EmailsBindingSource
        '
        Me.EmailsBindingSource.DataMember = "emails"
        Me.EmailsBindingSource.DataSource = Me.EmailDataSet
        '
        'EmailDataSet
        '
        Me.EmailDataSet.DataSetName = "emailDataSet"
        Me.EmailDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(36, 13)
        Me.BindingNavigatorCountItem.Text = "of {0}"
        Me.BindingNavigatorCountItem.ToolTipText = "Total number of items"
        '
        'BindingNavigatorPositionItem
        '
        Me.BindingNavigatorPositionItem.AccessibleName = "Position"
        Me.BindingNavigatorPositionItem.AutoSize = False
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        Me.BindingNavigatorPositionItem.Size = New System.Drawing.Size(50, 21)
        Me.BindingNavigatorPositionItem.Text = "0"
        Me.BindingNavigatorPositionItem.ToolTipText = "Current position"
        '
        'EmailsDataGridView
        '
        Me.EmailsDataGridView.AllowUserToAddRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.EmailsDataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.EmailsDataGridView.AutoGenerateColumns = False
        Me.EmailsDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.EmailsDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4})
        Me.EmailsDataGridView.ContextMenuStrip = Me.ContextMenuStrip1
        Me.EmailsDataGridView.DataSource = Me.EmailsBindingSource
        Me.EmailsDataGridView.Location = New System.Drawing.Point(88, 109)
        Me.EmailsDataGridView.Name = "EmailsDataGridView"
        Me.EmailsDataGridView.ReadOnly = True
        Me.EmailsDataGridView.Size = New System.Drawing.Size(484, 238)
        Me.EmailsDataGridView.TabIndex = 6
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddNewEmailToolStripMenuItem, Me.EditEmailToolStripMenuItem, Me.DeleteKeyToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(156, 70)
        '
        'AddNewEmailToolStripMenuItem
        '
        Me.AddNewEmailToolStripMenuItem.Image = CType(resources.GetObject("AddNewEmailToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AddNewEmailToolStripMenuItem.Name = "AddNewEmailToolStripMenuItem"
        Me.AddNewEmailToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.AddNewEmailToolStripMenuItem.Text = "Add New Email"
        '
        'EditEmailToolStripMenuItem
        '
        Me.EditEmailToolStripMenuItem.Image = CType(resources.GetObject("EditEmailToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EditEmailToolStripMenuItem.Name = "EditEmailToolStripMenuItem"
        Me.EditEmailToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.EditEmailToolStripMenuItem.Text = "Edit Email"
        '
        'DeleteKeyToolStripMenuItem
        '
        Me.DeleteKeyToolStripMenuItem.Image = CType(resources.GetObject("DeleteKeyToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DeleteKeyToolStripMenuItem.Name = "DeleteKeyToolStripMenuItem"
        Me.DeleteKeyToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.DeleteKeyToolStripMenuItem.Text = "Delete Email"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'EmailsTableAdapter
        '
        Me.EmailsTableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.emailsTableAdapter = Me.EmailsTableAdapter
        Me.TableAdapterManager.UpdateOrder = emailDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(88, 24)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.ScrollBarsEnabled = False
        Me.WebBrowser1.Size = New System.Drawing.Size(484, 79)
        Me.WebBrowser1.TabIndex = 7
        Me.WebBrowser1.Url = New System.Uri("http://www.adbanners.example/ads/textad1.html", System.UriKind.Absolute)
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        Me.Timer2.Interval = 30000
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "ID"
        Me.DataGridViewTextBoxColumn1.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "User"
        Me.DataGridViewTextBoxColumn2.HeaderText = "User"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Password"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Password"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Email_provider"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Email provider"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(580, 355)
        Me.Controls.Add(Me.EmailsBindingNavigator)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.EmailsDataGridView)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.Text = "Email manager"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.EmailsBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.EmailsBindingNavigator.ResumeLayout(False)
        Me.EmailsBindingNavigator.PerformLayout()
        CType(Me.EmailsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmailDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmailsDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents EmailDataSet As emailmanager.emailDataSet
    Friend WithEvents EmailsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents EmailsTableAdapter As emailmanager.emailDataSetTableAdapters.emailsTableAdapter
    Friend WithEvents TableAdapterManager As emailmanager.emailDataSetTableAdapters.TableAdapterManager
    Friend WithEvents EmailsBindingNavigator As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorCountItem As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorPositionItem As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents EmailsDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AddNewEmailToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditEmailToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteKeyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
