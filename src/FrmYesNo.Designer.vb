<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmYesNo
    Inherits MaterialSkin.Controls.MaterialForm

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmYesNo))
        Me.Message = New MaterialSkin.Controls.MaterialLabel()
        Me.Yes = New MaterialSkin.Controls.MaterialButton()
        Me.Caption = New MaterialSkin.Controls.MaterialLabel()
        Me.No = New MaterialSkin.Controls.MaterialButton()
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
        'Yes
        '
        Me.Yes.AutoSize = False
        Me.Yes.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Yes.Density = MaterialSkin.Controls.MaterialButton.MaterialButtonDensity.[Default]
        Me.Yes.Depth = 0
        Me.Yes.HighEmphasis = True
        Me.Yes.Icon = Nothing
        Me.Yes.Location = New System.Drawing.Point(186, 334)
        Me.Yes.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.Yes.MouseState = MaterialSkin.MouseState.HOVER
        Me.Yes.Name = "Yes"
        Me.Yes.NoAccentTextColor = System.Drawing.Color.Empty
        Me.Yes.Size = New System.Drawing.Size(126, 36)
        Me.Yes.TabIndex = 1
        Me.Yes.Text = "Yes"
        Me.Yes.Type = MaterialSkin.Controls.MaterialButton.MaterialButtonType.Contained
        Me.Yes.UseAccentColor = False
        Me.Yes.UseVisualStyleBackColor = True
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
        'No
        '
        Me.No.AutoSize = False
        Me.No.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.No.Density = MaterialSkin.Controls.MaterialButton.MaterialButtonDensity.[Default]
        Me.No.Depth = 0
        Me.No.HighEmphasis = True
        Me.No.Icon = Nothing
        Me.No.Location = New System.Drawing.Point(337, 334)
        Me.No.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.No.MouseState = MaterialSkin.MouseState.HOVER
        Me.No.Name = "No"
        Me.No.NoAccentTextColor = System.Drawing.Color.Empty
        Me.No.Size = New System.Drawing.Size(126, 36)
        Me.No.TabIndex = 1
        Me.No.Text = "No"
        Me.No.Type = MaterialSkin.Controls.MaterialButton.MaterialButtonType.Contained
        Me.No.UseAccentColor = False
        Me.No.UseVisualStyleBackColor = True
        '
        'FrmYesNo
        '
        Me.AcceptButton = Me.Yes
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(650, 400)
        Me.Controls.Add(Me.Caption)
        Me.Controls.Add(Me.No)
        Me.Controls.Add(Me.Yes)
        Me.Controls.Add(Me.Message)
        Me.DrawerAutoHide = False
        Me.DrawerHighlightWithAccent = False
        Me.FormStyle = MaterialSkin.Controls.MaterialForm.FormStyles.ActionBar_None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmYesNo"
        Me.Padding = New System.Windows.Forms.Padding(3, 24, 3, 3)
        Me.ShowInTaskbar = False
        Me.Sizable = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Message As MaterialSkin.Controls.MaterialLabel
    Friend WithEvents Yes As MaterialSkin.Controls.MaterialButton
    Friend WithEvents Caption As MaterialSkin.Controls.MaterialLabel
    Friend WithEvents No As MaterialSkin.Controls.MaterialButton
End Class
