Partial Class addfavorites
    Inherits System.Windows.Forms.Form
    Private components As System.ComponentModel.IContainer
    Friend WithEvents btnNewfavorite As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents txtNewfavorite As System.Windows.Forms.TextBox

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer
    'Do not modify the following code with the code editor. The only way
    'to modify this code is with the Windows Form Designer.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(addfavorites))
        Me.txtNewfavorite = New System.Windows.Forms.TextBox()
        Me.btnNewfavorite = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'txtNewfavorite
        '
        Me.txtNewfavorite.Location = New System.Drawing.Point(16, 27)
        Me.txtNewfavorite.Name = "txtNewfavorite"
        Me.txtNewfavorite.Size = New System.Drawing.Size(112, 20)
        Me.txtNewfavorite.TabIndex = 3
        Me.txtNewfavorite.Text = ""
        Me.ToolTip1.SetToolTip(Me.txtNewfavorite, "Enter Favorite Name")
        '
        'btnNewfavorite
        '
        Me.btnNewfavorite.BackColor = System.Drawing.Color.LightSeaGreen
        Me.btnNewfavorite.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNewfavorite.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNewfavorite.ForeColor = System.Drawing.Color.Gold
        Me.btnNewfavorite.Location = New System.Drawing.Point(152, 19)
        Me.btnNewfavorite.Name = "btnNewfavorite"
        Me.btnNewfavorite.Size = New System.Drawing.Size(112, 40)
        Me.btnNewfavorite.TabIndex = 2
        Me.btnNewfavorite.Text = "Add Favorite"
        Me.ToolTip1.SetToolTip(Me.btnNewfavorite, "Click to add new Favorite")
        '
        'addfavorites
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(280, 78)
        Me.Controls.Add(Me.txtNewfavorite)
        Me.Controls.Add(Me.btnNewfavorite)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(288, 112)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(288, 112)
        Me.Name = "addfavorites"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add Favorite"
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
