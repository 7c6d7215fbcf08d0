<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UE3_Launcher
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UE3_Launcher))
        Me.HostButton = New System.Windows.Forms.Button()
        Me.JoinButton = New System.Windows.Forms.Button()
        Me.StartButton = New System.Windows.Forms.Button()
        Me.PlayerBox = New System.Windows.Forms.TextBox()
        Me.PlayerLabel = New System.Windows.Forms.Label()
        Me.IPLabel = New System.Windows.Forms.Label()
        Me.IPBox = New System.Windows.Forms.TextBox()
        Me.JPortLabel = New System.Windows.Forms.Label()
        Me.JPortBox = New System.Windows.Forms.TextBox()
        Me.MapsLabel = New System.Windows.Forms.Label()
        Me.MapsList = New System.Windows.Forms.ListBox()
        Me.MaxLabel = New System.Windows.Forms.Label()
        Me.MaxBox = New System.Windows.Forms.TextBox()
        Me.HPortLabel = New System.Windows.Forms.Label()
        Me.HPortBox = New System.Windows.Forms.TextBox()
        Me.Title = New System.Windows.Forms.Label()
        Me.ExitButton = New System.Windows.Forms.Button()
        Me.ServerLabel = New System.Windows.Forms.Label()
        Me.ServerBox = New System.Windows.Forms.TextBox()
        Me.LangLabel = New System.Windows.Forms.Label()
        Me.LangList = New System.Windows.Forms.ListBox()
        Me.AdminLabel = New System.Windows.Forms.Label()
        Me.AdminBox = New System.Windows.Forms.TextBox()
        Me.EngineButton = New System.Windows.Forms.Button()
        Me.GameButton = New System.Windows.Forms.Button()
        Me.CreditsLabel = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ChatLabel = New System.Windows.Forms.Label()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.MinButton = New System.Windows.Forms.Button()
        Me.SupportButton = New System.Windows.Forms.Button()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'HostButton
        '
        Me.HostButton.BackColor = System.Drawing.Color.Black
        Me.HostButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.HostButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HostButton.ForeColor = System.Drawing.Color.White
        Me.HostButton.Location = New System.Drawing.Point(191, 377)
        Me.HostButton.Name = "HostButton"
        Me.HostButton.Size = New System.Drawing.Size(137, 33)
        Me.HostButton.TabIndex = 0
        Me.HostButton.Text = "Host"
        Me.HostButton.UseVisualStyleBackColor = False
        '
        'JoinButton
        '
        Me.JoinButton.BackColor = System.Drawing.Color.Black
        Me.JoinButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.JoinButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JoinButton.ForeColor = System.Drawing.Color.White
        Me.JoinButton.Location = New System.Drawing.Point(22, 377)
        Me.JoinButton.Name = "JoinButton"
        Me.JoinButton.Size = New System.Drawing.Size(140, 33)
        Me.JoinButton.TabIndex = 1
        Me.JoinButton.Text = "Join"
        Me.JoinButton.UseVisualStyleBackColor = False
        '
        'StartButton
        '
        Me.StartButton.BackColor = System.Drawing.Color.Black
        Me.StartButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.StartButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StartButton.ForeColor = System.Drawing.Color.White
        Me.StartButton.Location = New System.Drawing.Point(22, 237)
        Me.StartButton.Name = "StartButton"
        Me.StartButton.Size = New System.Drawing.Size(140, 33)
        Me.StartButton.TabIndex = 2
        Me.StartButton.Text = "Start"
        Me.StartButton.UseVisualStyleBackColor = False
        '
        'PlayerBox
        '
        Me.PlayerBox.BackColor = System.Drawing.Color.Black
        Me.PlayerBox.ForeColor = System.Drawing.Color.White
        Me.PlayerBox.Location = New System.Drawing.Point(22, 81)
        Me.PlayerBox.MaxLength = 20
        Me.PlayerBox.Name = "PlayerBox"
        Me.PlayerBox.Size = New System.Drawing.Size(140, 20)
        Me.PlayerBox.TabIndex = 3
        '
        'PlayerLabel
        '
        Me.PlayerLabel.BackColor = System.Drawing.Color.Black
        Me.PlayerLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PlayerLabel.ForeColor = System.Drawing.Color.White
        Me.PlayerLabel.Location = New System.Drawing.Point(22, 65)
        Me.PlayerLabel.Name = "PlayerLabel"
        Me.PlayerLabel.Size = New System.Drawing.Size(139, 16)
        Me.PlayerLabel.TabIndex = 5
        Me.PlayerLabel.Text = "Player Name:"
        '
        'IPLabel
        '
        Me.IPLabel.BackColor = System.Drawing.Color.Black
        Me.IPLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IPLabel.ForeColor = System.Drawing.Color.White
        Me.IPLabel.Location = New System.Drawing.Point(19, 296)
        Me.IPLabel.Name = "IPLabel"
        Me.IPLabel.Size = New System.Drawing.Size(139, 16)
        Me.IPLabel.TabIndex = 8
        Me.IPLabel.Text = "IP:"
        '
        'IPBox
        '
        Me.IPBox.BackColor = System.Drawing.Color.Black
        Me.IPBox.ForeColor = System.Drawing.Color.White
        Me.IPBox.Location = New System.Drawing.Point(22, 312)
        Me.IPBox.MaxLength = 30
        Me.IPBox.Name = "IPBox"
        Me.IPBox.Size = New System.Drawing.Size(140, 20)
        Me.IPBox.TabIndex = 7
        '
        'JPortLabel
        '
        Me.JPortLabel.BackColor = System.Drawing.Color.Black
        Me.JPortLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JPortLabel.ForeColor = System.Drawing.Color.White
        Me.JPortLabel.Location = New System.Drawing.Point(19, 335)
        Me.JPortLabel.Name = "JPortLabel"
        Me.JPortLabel.Size = New System.Drawing.Size(139, 16)
        Me.JPortLabel.TabIndex = 10
        Me.JPortLabel.Text = "Port:"
        '
        'JPortBox
        '
        Me.JPortBox.BackColor = System.Drawing.Color.Black
        Me.JPortBox.ForeColor = System.Drawing.Color.White
        Me.JPortBox.Location = New System.Drawing.Point(22, 351)
        Me.JPortBox.MaxLength = 6
        Me.JPortBox.Name = "JPortBox"
        Me.JPortBox.Size = New System.Drawing.Size(140, 20)
        Me.JPortBox.TabIndex = 9
        '
        'MapsLabel
        '
        Me.MapsLabel.BackColor = System.Drawing.Color.Black
        Me.MapsLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MapsLabel.ForeColor = System.Drawing.Color.White
        Me.MapsLabel.Location = New System.Drawing.Point(188, 217)
        Me.MapsLabel.Name = "MapsLabel"
        Me.MapsLabel.Size = New System.Drawing.Size(139, 16)
        Me.MapsLabel.TabIndex = 12
        Me.MapsLabel.Text = "Maps:"
        '
        'MapsList
        '
        Me.MapsList.BackColor = System.Drawing.Color.Black
        Me.MapsList.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MapsList.ForeColor = System.Drawing.Color.White
        Me.MapsList.FormattingEnabled = True
        Me.MapsList.Location = New System.Drawing.Point(191, 237)
        Me.MapsList.Name = "MapsList"
        Me.MapsList.Size = New System.Drawing.Size(137, 95)
        Me.MapsList.Sorted = True
        Me.MapsList.TabIndex = 11
        '
        'MaxLabel
        '
        Me.MaxLabel.BackColor = System.Drawing.Color.Black
        Me.MaxLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaxLabel.ForeColor = System.Drawing.Color.White
        Me.MaxLabel.Location = New System.Drawing.Point(187, 178)
        Me.MaxLabel.Name = "MaxLabel"
        Me.MaxLabel.Size = New System.Drawing.Size(139, 16)
        Me.MaxLabel.TabIndex = 14
        Me.MaxLabel.Text = "Max Players:"
        '
        'MaxBox
        '
        Me.MaxBox.BackColor = System.Drawing.Color.Black
        Me.MaxBox.ForeColor = System.Drawing.Color.White
        Me.MaxBox.Location = New System.Drawing.Point(190, 194)
        Me.MaxBox.MaxLength = 3
        Me.MaxBox.Name = "MaxBox"
        Me.MaxBox.Size = New System.Drawing.Size(137, 20)
        Me.MaxBox.TabIndex = 13
        '
        'HPortLabel
        '
        Me.HPortLabel.BackColor = System.Drawing.Color.Black
        Me.HPortLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HPortLabel.ForeColor = System.Drawing.Color.White
        Me.HPortLabel.Location = New System.Drawing.Point(188, 103)
        Me.HPortLabel.Name = "HPortLabel"
        Me.HPortLabel.Size = New System.Drawing.Size(139, 16)
        Me.HPortLabel.TabIndex = 16
        Me.HPortLabel.Text = "Host Port:"
        '
        'HPortBox
        '
        Me.HPortBox.BackColor = System.Drawing.Color.Black
        Me.HPortBox.ForeColor = System.Drawing.Color.White
        Me.HPortBox.Location = New System.Drawing.Point(191, 119)
        Me.HPortBox.MaxLength = 6
        Me.HPortBox.Name = "HPortBox"
        Me.HPortBox.Size = New System.Drawing.Size(137, 20)
        Me.HPortBox.TabIndex = 15
        '
        'Title
        '
        Me.Title.AutoSize = True
        Me.Title.BackColor = System.Drawing.Color.Black
        Me.Title.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Title.ForeColor = System.Drawing.Color.White
        Me.Title.Location = New System.Drawing.Point(55, 20)
        Me.Title.Name = "Title"
        Me.Title.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Title.Size = New System.Drawing.Size(0, 13)
        Me.Title.TabIndex = 17
        '
        'ExitButton
        '
        Me.ExitButton.BackColor = System.Drawing.Color.Black
        Me.ExitButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitButton.ForeColor = System.Drawing.Color.White
        Me.ExitButton.Location = New System.Drawing.Point(540, 17)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(26, 26)
        Me.ExitButton.TabIndex = 19
        Me.ExitButton.Text = "X"
        Me.ExitButton.UseVisualStyleBackColor = False
        '
        'ServerLabel
        '
        Me.ServerLabel.BackColor = System.Drawing.Color.Black
        Me.ServerLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ServerLabel.ForeColor = System.Drawing.Color.White
        Me.ServerLabel.Location = New System.Drawing.Point(188, 65)
        Me.ServerLabel.Name = "ServerLabel"
        Me.ServerLabel.Size = New System.Drawing.Size(139, 16)
        Me.ServerLabel.TabIndex = 21
        Me.ServerLabel.Text = "Server Name:"
        '
        'ServerBox
        '
        Me.ServerBox.BackColor = System.Drawing.Color.Black
        Me.ServerBox.ForeColor = System.Drawing.Color.White
        Me.ServerBox.Location = New System.Drawing.Point(191, 81)
        Me.ServerBox.MaxLength = 20
        Me.ServerBox.Name = "ServerBox"
        Me.ServerBox.Size = New System.Drawing.Size(137, 20)
        Me.ServerBox.TabIndex = 20
        '
        'LangLabel
        '
        Me.LangLabel.BackColor = System.Drawing.Color.Black
        Me.LangLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LangLabel.ForeColor = System.Drawing.Color.White
        Me.LangLabel.Location = New System.Drawing.Point(23, 104)
        Me.LangLabel.Name = "LangLabel"
        Me.LangLabel.Size = New System.Drawing.Size(139, 15)
        Me.LangLabel.TabIndex = 23
        Me.LangLabel.Text = "Language:"
        '
        'LangList
        '
        Me.LangList.BackColor = System.Drawing.Color.Black
        Me.LangList.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LangList.ForeColor = System.Drawing.Color.White
        Me.LangList.FormattingEnabled = True
        Me.LangList.Location = New System.Drawing.Point(22, 120)
        Me.LangList.Name = "LangList"
        Me.LangList.Size = New System.Drawing.Size(140, 108)
        Me.LangList.Sorted = True
        Me.LangList.TabIndex = 22
        '
        'AdminLabel
        '
        Me.AdminLabel.BackColor = System.Drawing.Color.Black
        Me.AdminLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AdminLabel.ForeColor = System.Drawing.Color.White
        Me.AdminLabel.Location = New System.Drawing.Point(188, 139)
        Me.AdminLabel.Name = "AdminLabel"
        Me.AdminLabel.Size = New System.Drawing.Size(139, 16)
        Me.AdminLabel.TabIndex = 25
        Me.AdminLabel.Text = "Admin Password:"
        '
        'AdminBox
        '
        Me.AdminBox.BackColor = System.Drawing.Color.Black
        Me.AdminBox.ForeColor = System.Drawing.Color.White
        Me.AdminBox.Location = New System.Drawing.Point(191, 155)
        Me.AdminBox.MaxLength = 20
        Me.AdminBox.Name = "AdminBox"
        Me.AdminBox.ReadOnly = True
        Me.AdminBox.Size = New System.Drawing.Size(137, 20)
        Me.AdminBox.TabIndex = 24
        Me.AdminBox.Text = "(Click to enable)"
        '
        'EngineButton
        '
        Me.EngineButton.BackColor = System.Drawing.Color.Black
        Me.EngineButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.EngineButton.ForeColor = System.Drawing.Color.White
        Me.EngineButton.Location = New System.Drawing.Point(264, 338)
        Me.EngineButton.Name = "EngineButton"
        Me.EngineButton.Size = New System.Drawing.Size(64, 33)
        Me.EngineButton.TabIndex = 29
        Me.EngineButton.Text = "Engine.ini"
        Me.EngineButton.UseVisualStyleBackColor = False
        '
        'GameButton
        '
        Me.GameButton.BackColor = System.Drawing.Color.Black
        Me.GameButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GameButton.ForeColor = System.Drawing.Color.White
        Me.GameButton.Location = New System.Drawing.Point(191, 338)
        Me.GameButton.Name = "GameButton"
        Me.GameButton.Size = New System.Drawing.Size(67, 33)
        Me.GameButton.TabIndex = 28
        Me.GameButton.Text = "Game.ini"
        Me.GameButton.UseVisualStyleBackColor = False
        '
        'CreditsLabel
        '
        Me.CreditsLabel.BackColor = System.Drawing.Color.Black
        Me.CreditsLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CreditsLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.CreditsLabel.Location = New System.Drawing.Point(55, 34)
        Me.CreditsLabel.Name = "CreditsLabel"
        Me.CreditsLabel.Size = New System.Drawing.Size(146, 16)
        Me.CreditsLabel.TabIndex = 30
        Me.CreditsLabel.Text = "Developed by Welnovel"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(20, 17)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 31
        Me.PictureBox1.TabStop = False
        '
        'ChatLabel
        '
        Me.ChatLabel.BackColor = System.Drawing.Color.Black
        Me.ChatLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChatLabel.ForeColor = System.Drawing.Color.White
        Me.ChatLabel.Location = New System.Drawing.Point(427, 217)
        Me.ChatLabel.Name = "ChatLabel"
        Me.ChatLabel.Size = New System.Drawing.Size(98, 16)
        Me.ChatLabel.TabIndex = 33
        Me.ChatLabel.Text = "Loading Chat..."
        '
        'WebBrowser1
        '
        Me.WebBrowser1.AllowNavigation = False
        Me.WebBrowser1.AllowWebBrowserDrop = False
        Me.WebBrowser1.CausesValidation = False
        Me.WebBrowser1.Location = New System.Drawing.Point(353, 53)
        Me.WebBrowser1.Margin = New System.Windows.Forms.Padding(0)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.ScriptErrorsSuppressed = True
        Me.WebBrowser1.ScrollBarsEnabled = False
        Me.WebBrowser1.Size = New System.Drawing.Size(235, 365)
        Me.WebBrowser1.TabIndex = 34
        Me.WebBrowser1.Visible = False
        '
        'MinButton
        '
        Me.MinButton.BackColor = System.Drawing.Color.Black
        Me.MinButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinButton.ForeColor = System.Drawing.Color.White
        Me.MinButton.Location = New System.Drawing.Point(508, 17)
        Me.MinButton.Name = "MinButton"
        Me.MinButton.Size = New System.Drawing.Size(26, 26)
        Me.MinButton.TabIndex = 35
        Me.MinButton.Text = "--"
        Me.MinButton.UseVisualStyleBackColor = False
        '
        'SupportButton
        '
        Me.SupportButton.BackColor = System.Drawing.Color.Black
        Me.SupportButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SupportButton.ForeColor = System.Drawing.Color.White
        Me.SupportButton.Location = New System.Drawing.Point(439, 17)
        Me.SupportButton.Name = "SupportButton"
        Me.SupportButton.Size = New System.Drawing.Size(63, 26)
        Me.SupportButton.TabIndex = 36
        Me.SupportButton.Text = "Support"
        Me.SupportButton.UseVisualStyleBackColor = False
        '
        'UE3_Launcher
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(585, 430)
        Me.Controls.Add(Me.SupportButton)
        Me.Controls.Add(Me.MinButton)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me.ChatLabel)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.CreditsLabel)
        Me.Controls.Add(Me.EngineButton)
        Me.Controls.Add(Me.GameButton)
        Me.Controls.Add(Me.AdminLabel)
        Me.Controls.Add(Me.AdminBox)
        Me.Controls.Add(Me.LangLabel)
        Me.Controls.Add(Me.LangList)
        Me.Controls.Add(Me.ServerLabel)
        Me.Controls.Add(Me.ServerBox)
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.Title)
        Me.Controls.Add(Me.HPortLabel)
        Me.Controls.Add(Me.HPortBox)
        Me.Controls.Add(Me.MaxLabel)
        Me.Controls.Add(Me.MaxBox)
        Me.Controls.Add(Me.MapsLabel)
        Me.Controls.Add(Me.MapsList)
        Me.Controls.Add(Me.JPortLabel)
        Me.Controls.Add(Me.JPortBox)
        Me.Controls.Add(Me.IPLabel)
        Me.Controls.Add(Me.IPBox)
        Me.Controls.Add(Me.PlayerLabel)
        Me.Controls.Add(Me.PlayerBox)
        Me.Controls.Add(Me.StartButton)
        Me.Controls.Add(Me.JoinButton)
        Me.Controls.Add(Me.HostButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "UE3_Launcher"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "UE3 Launcher by NorthGate"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents HostButton As System.Windows.Forms.Button
    Friend WithEvents JoinButton As System.Windows.Forms.Button
    Friend WithEvents StartButton As System.Windows.Forms.Button
    Friend WithEvents PlayerBox As System.Windows.Forms.TextBox
    Friend WithEvents PlayerLabel As System.Windows.Forms.Label
    Friend WithEvents IPLabel As System.Windows.Forms.Label
    Friend WithEvents IPBox As System.Windows.Forms.TextBox
    Friend WithEvents JPortLabel As System.Windows.Forms.Label
    Friend WithEvents JPortBox As System.Windows.Forms.TextBox
    Friend WithEvents MapsLabel As System.Windows.Forms.Label
    Friend WithEvents MapsList As System.Windows.Forms.ListBox
    Friend WithEvents MaxLabel As System.Windows.Forms.Label
    Friend WithEvents MaxBox As System.Windows.Forms.TextBox
    Friend WithEvents HPortLabel As System.Windows.Forms.Label
    Friend WithEvents HPortBox As System.Windows.Forms.TextBox
    Friend WithEvents Title As System.Windows.Forms.Label
    Friend WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents ServerLabel As System.Windows.Forms.Label
    Friend WithEvents ServerBox As System.Windows.Forms.TextBox
    Friend WithEvents LangLabel As System.Windows.Forms.Label
    Friend WithEvents LangList As System.Windows.Forms.ListBox
    Friend WithEvents AdminLabel As System.Windows.Forms.Label
    Friend WithEvents AdminBox As System.Windows.Forms.TextBox
    Friend WithEvents EngineButton As System.Windows.Forms.Button
    Friend WithEvents GameButton As System.Windows.Forms.Button
    Friend WithEvents CreditsLabel As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ChatLabel As System.Windows.Forms.Label
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents MinButton As System.Windows.Forms.Button
    Friend WithEvents SupportButton As System.Windows.Forms.Button

End Class
