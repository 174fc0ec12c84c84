<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmOK
    Inherits MaterialSkin.Controls.MaterialForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmOK))
        Me.Message = New MaterialSkin.Controls.MaterialLabel()
        Me.OK = New MaterialSkin.Controls.MaterialButton()
        Me.Caption = New MaterialSkin.Controls.MaterialLabel()
        Me.SuspendLayout()
        '
        'Message
        '
        Me.Message.Depth = 0
        Me.Message.Font = New System.Drawing.Font("Roboto Medium", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.Message.FontType = MaterialSkin.MaterialSkinManager.fontType.H6
        Me.Message.Location = New System.Drawing.Point(38, 110)
        Me.Message.MouseState = MaterialSkin.MouseState.HOVER
        Me.Message.Name = "Message"
        Me.Message.Size = New System.Drawing.Size(570, 190)
        Me.Message.TabIndex = 0
        '
        'OK
        '
        Me.OK.AutoSize = False
        Me.OK.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.OK.Density = MaterialSkin.Controls.MaterialButton.MaterialButtonDensity.[Default]
        Me.OK.Depth = 0
        Me.OK.HighEmphasis = True
        Me.OK.Icon = Nothing
        Me.OK.Location = New System.Drawing.Point(260, 333)
        Me.OK.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.OK.MouseState = MaterialSkin.MouseState.HOVER
        Me.OK.Name = "OK"
        Me.OK.NoAccentTextColor = System.Drawing.Color.Empty
        Me.OK.Size = New System.Drawing.Size(126, 36)
        Me.OK.TabIndex = 1
        Me.OK.Text = "OK"
        Me.OK.Type = MaterialSkin.Controls.MaterialButton.MaterialButtonType.Contained
        Me.OK.UseAccentColor = False
        Me.OK.UseVisualStyleBackColor = True
        '
        'Caption
        '
        Me.Caption.Depth = 0
        Me.Caption.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Caption.Font = New System.Drawing.Font("Roboto Medium", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.Caption.FontType = MaterialSkin.MaterialSkinManager.fontType.H6
        Me.Caption.ForeColor = System.Drawing.Color.LightGreen
        Me.Caption.Location = New System.Drawing.Point(23, 34)
        Me.Caption.MouseState = MaterialSkin.MouseState.HOVER
        Me.Caption.Name = "Caption"
        Me.Caption.Size = New System.Drawing.Size(599, 36)
        Me.Caption.TabIndex = 0
        Me.Caption.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FrmOK
        '
        Me.AcceptButton = Me.OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(650, 400)
        Me.Controls.Add(Me.Caption)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.Message)
        Me.DrawerAutoHide = False
        Me.DrawerHighlightWithAccent = False
        Me.FormStyle = MaterialSkin.Controls.MaterialForm.FormStyles.ActionBar_None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmOK"
        Me.Padding = New System.Windows.Forms.Padding(3, 24, 3, 3)
        Me.ShowInTaskbar = False
        Me.Sizable = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Message As MaterialSkin.Controls.MaterialLabel
    Friend WithEvents OK As MaterialSkin.Controls.MaterialButton
    Friend WithEvents Caption As MaterialSkin.Controls.MaterialLabel
End Class
