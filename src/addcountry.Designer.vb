Partial Class addcountry
    Inherits System.Windows.Forms.Form
    Private components As System.ComponentModel.IContainer
    Friend WithEvents txtNewcountry As System.Windows.Forms.TextBox
    Friend WithEvents btnNewcountry As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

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
    Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(addcountry))
    Me.txtNewcountry = New System.Windows.Forms.TextBox()
    Me.btnNewcountry = New System.Windows.Forms.Button()
    Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
    Me.SuspendLayout()
    '
    'txtNewcountry
    '
    Me.txtNewcountry.Location = New System.Drawing.Point(16, 27)
    Me.txtNewcountry.Name = "txtNewcountry"
    Me.txtNewcountry.Size = New System.Drawing.Size(112, 20)
    Me.txtNewcountry.TabIndex = 5
    Me.txtNewcountry.Text = ""
    Me.ToolTip1.SetToolTip(Me.txtNewcountry, "Enter new Country")
    '
    'btnNewcountry
    '
    Me.btnNewcountry.BackColor = System.Drawing.Color.LightSeaGreen
    Me.btnNewcountry.Cursor = System.Windows.Forms.Cursors.Hand
    Me.btnNewcountry.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.btnNewcountry.ForeColor = System.Drawing.Color.Gold
    Me.btnNewcountry.Location = New System.Drawing.Point(152, 19)
    Me.btnNewcountry.Name = "btnNewcountry"
    Me.btnNewcountry.Size = New System.Drawing.Size(112, 40)
    Me.btnNewcountry.TabIndex = 4
    Me.btnNewcountry.Text = "Add Country"
    Me.ToolTip1.SetToolTip(Me.btnNewcountry, "Click to add new country")
    '
    'addcountry
    '
    Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
    Me.ClientSize = New System.Drawing.Size(280, 78)
    Me.Controls.Add(Me.txtNewcountry)
    Me.Controls.Add(Me.btnNewcountry)
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.MaximumSize = New System.Drawing.Size(288, 112)
    Me.MinimizeBox = False
    Me.MinimumSize = New System.Drawing.Size(288, 112)
    Me.Name = "addcountry"
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Add Country"
    Me.ResumeLayout(False)

  End Sub

#End Region

End Class
