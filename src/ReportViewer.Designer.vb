<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportViewer
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportViewer))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.wbREPORT = New System.Windows.Forms.WebBrowser()
        Me.lbTITLE = New System.Windows.Forms.Label()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.btPRINT = New System.Windows.Forms.Button()
        Me.btHTML = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.wbREPORT, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lbTITLE, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 1, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(660, 412)
        Me.TableLayoutPanel1.TabIndex = 3
        '
        'wbREPORT
        '
        Me.wbREPORT.AllowNavigation = False
        Me.wbREPORT.AllowWebBrowserDrop = False
        Me.wbREPORT.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wbREPORT.IsWebBrowserContextMenuEnabled = False
        Me.wbREPORT.Location = New System.Drawing.Point(10, 85)
        Me.wbREPORT.Margin = New System.Windows.Forms.Padding(10)
        Me.wbREPORT.MinimumSize = New System.Drawing.Size(20, 23)
        Me.wbREPORT.Name = "wbREPORT"
        Me.wbREPORT.Size = New System.Drawing.Size(565, 317)
        Me.wbREPORT.TabIndex = 89
        Me.wbREPORT.WebBrowserShortcutsEnabled = False
        '
        'lbTITLE
        '
        Me.lbTITLE.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbTITLE.Font = New System.Drawing.Font(StringTable.GetString152(), 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTITLE.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lbTITLE.Location = New System.Drawing.Point(10, 10)
        Me.lbTITLE.Margin = New System.Windows.Forms.Padding(10)
        Me.lbTITLE.Name = "lbTITLE"
        Me.lbTITLE.Size = New System.Drawing.Size(565, 55)
        Me.lbTITLE.TabIndex = 0
        Me.lbTITLE.Text = "REPORT NAME"
        Me.lbTITLE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.btPRINT, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.btHTML, 0, 1)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(588, 78)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 3
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 65.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 65.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(69, 331)
        Me.TableLayoutPanel2.TabIndex = 88
        '
        'btPRINT
        '
        Me.btPRINT.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btPRINT.FlatAppearance.BorderSize = 0
        Me.btPRINT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btPRINT.Image = CType(resources.GetObject("btPRINT.Image"), System.Drawing.Image)
        Me.btPRINT.Location = New System.Drawing.Point(10, 276)
        Me.btPRINT.Margin = New System.Windows.Forms.Padding(10)
        Me.btPRINT.Name = "btPRINT"
        Me.btPRINT.Size = New System.Drawing.Size(49, 45)
        Me.btPRINT.TabIndex = 4
        Me.btPRINT.UseVisualStyleBackColor = True
        '
        'btHTML
        '
        Me.btHTML.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btHTML.FlatAppearance.BorderSize = 0
        Me.btHTML.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btHTML.Image = CType(resources.GetObject("btHTML.Image"), System.Drawing.Image)
        Me.btHTML.Location = New System.Drawing.Point(10, 211)
        Me.btHTML.Margin = New System.Windows.Forms.Padding(10)
        Me.btHTML.Name = "btHTML"
        Me.btHTML.Size = New System.Drawing.Size(49, 45)
        Me.btHTML.TabIndex = 3
        Me.btHTML.UseVisualStyleBackColor = True
        '
        'ucTEST
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "ucTEST"
        Me.Size = New System.Drawing.Size(660, 412)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents wbREPORT As System.Windows.Forms.WebBrowser
    Friend WithEvents lbTITLE As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btPRINT As System.Windows.Forms.Button
    Friend WithEvents btHTML As System.Windows.Forms.Button
End Class
