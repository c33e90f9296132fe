Partial Class addgenere
    Inherits System.Windows.Forms.Form
    Private components As System.ComponentModel.IContainer
    Friend WithEvents btnNewGenere As System.Windows.Forms.Button
    Friend WithEvents txtNewGenere As System.Windows.Forms.TextBox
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
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(addgenere))
        Me.btnNewGenere = New System.Windows.Forms.Button()
        Me.txtNewGenere = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'btnNewGenere
        '
        Me.btnNewGenere.BackColor = System.Drawing.Color.LightSeaGreen
        Me.btnNewGenere.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNewGenere.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNewGenere.ForeColor = System.Drawing.Color.Gold
        Me.btnNewGenere.Location = New System.Drawing.Point(144, 16)
        Me.btnNewGenere.Name = "btnNewGenere"
        Me.btnNewGenere.Size = New System.Drawing.Size(112, 40)
        Me.btnNewGenere.TabIndex = 0
        Me.btnNewGenere.Text = "Add Genere"
        Me.ToolTip1.SetToolTip(Me.btnNewGenere, "CLick to add new Genere")
        '
        'txtNewGenere
        '
        Me.txtNewGenere.Location = New System.Drawing.Point(8, 24)
        Me.txtNewGenere.Name = "txtNewGenere"
        Me.txtNewGenere.Size = New System.Drawing.Size(112, 20)
        Me.txtNewGenere.TabIndex = 1
        Me.txtNewGenere.Text = ""
        Me.ToolTip1.SetToolTip(Me.txtNewGenere, "Enter Genere Name")
        '
        'addgenere
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(280, 78)
        Me.Controls.Add(Me.txtNewGenere)
        Me.Controls.Add(Me.btnNewGenere)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(288, 112)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(288, 112)
        Me.Name = "addgenere"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add Genere"
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
