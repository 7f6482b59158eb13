<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmInfo
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmInfo))
        Me.TableLayoutPanel_Main = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.PictureBox_Quitter = New System.Windows.Forms.PictureBox()
        Me.Label_Main_Titre = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label_SSID = New System.Windows.Forms.Label()
        Me.Label_Statut = New System.Windows.Forms.Label()
        Me.Label_Down = New System.Windows.Forms.Label()
        Me.Label_Up = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label_Adaptater = New System.Windows.Forms.Label()
        Me.Timer_Monitor = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel_Main.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox_Quitter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel_Main
        '
        Me.TableLayoutPanel_Main.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel_Main.ColumnCount = 5
        Me.TableLayoutPanel_Main.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel_Main.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel_Main.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel_Main.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.TableLayoutPanel_Main.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel_Main.Controls.Add(Me.Panel1, 0, 2)
        Me.TableLayoutPanel_Main.Controls.Add(Me.Panel5, 0, 3)
        Me.TableLayoutPanel_Main.Controls.Add(Me.Panel4, 0, 0)
        Me.TableLayoutPanel_Main.Controls.Add(Me.Panel2, 0, 1)
        Me.TableLayoutPanel_Main.Controls.Add(Me.Panel3, 1, 1)
        Me.TableLayoutPanel_Main.Controls.Add(Me.Label_Main_Titre, 2, 1)
        Me.TableLayoutPanel_Main.Controls.Add(Me.Panel6, 4, 1)
        Me.TableLayoutPanel_Main.Controls.Add(Me.Label8, 1, 5)
        Me.TableLayoutPanel_Main.Controls.Add(Me.Label1, 1, 6)
        Me.TableLayoutPanel_Main.Controls.Add(Me.Label2, 1, 8)
        Me.TableLayoutPanel_Main.Controls.Add(Me.Label3, 1, 9)
        Me.TableLayoutPanel_Main.Controls.Add(Me.Label_SSID, 3, 5)
        Me.TableLayoutPanel_Main.Controls.Add(Me.Label_Statut, 3, 6)
        Me.TableLayoutPanel_Main.Controls.Add(Me.Label_Down, 3, 8)
        Me.TableLayoutPanel_Main.Controls.Add(Me.Label_Up, 3, 9)
        Me.TableLayoutPanel_Main.Controls.Add(Me.Label4, 1, 7)
        Me.TableLayoutPanel_Main.Controls.Add(Me.Label_Adaptater, 3, 7)
        Me.TableLayoutPanel_Main.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel_Main.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel_Main.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel_Main.Name = "TableLayoutPanel_Main"
        Me.TableLayoutPanel_Main.RowCount = 11
        Me.TableLayoutPanel_Main.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TableLayoutPanel_Main.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel_Main.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TableLayoutPanel_Main.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 2.0!))
        Me.TableLayoutPanel_Main.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TableLayoutPanel_Main.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel_Main.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel_Main.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel_Main.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel_Main.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel_Main.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TableLayoutPanel_Main.Size = New System.Drawing.Size(521, 300)
        Me.TableLayoutPanel_Main.TabIndex = 3
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Gray
        Me.TableLayoutPanel_Main.SetColumnSpan(Me.Panel5, 5)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(0, 70)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(521, 2)
        Me.Panel5.TabIndex = 6
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.TableLayoutPanel_Main.SetColumnSpan(Me.Panel4, 5)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(521, 10)
        Me.Panel4.TabIndex = 3
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 10)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(20, 50)
        Me.Panel2.TabIndex = 4
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Panel3.Controls.Add(Me.PictureBox_Quitter)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(20, 10)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(50, 50)
        Me.Panel3.TabIndex = 5
        '
        'PictureBox_Quitter
        '
        Me.PictureBox_Quitter.BackColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.PictureBox_Quitter.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox_Quitter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox_Quitter.Image = CType(resources.GetObject("PictureBox_Quitter.Image"), System.Drawing.Image)
        Me.PictureBox_Quitter.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox_Quitter.Name = "PictureBox_Quitter"
        Me.PictureBox_Quitter.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox_Quitter.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox_Quitter.TabIndex = 0
        Me.PictureBox_Quitter.TabStop = False
        '
        'Label_Main_Titre
        '
        Me.Label_Main_Titre.AutoSize = True
        Me.Label_Main_Titre.BackColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.TableLayoutPanel_Main.SetColumnSpan(Me.Label_Main_Titre, 2)
        Me.Label_Main_Titre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_Main_Titre.Font = New System.Drawing.Font("Segoe UI Light", 27.75!)
        Me.Label_Main_Titre.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label_Main_Titre.Location = New System.Drawing.Point(70, 10)
        Me.Label_Main_Titre.Margin = New System.Windows.Forms.Padding(0)
        Me.Label_Main_Titre.Name = "Label_Main_Titre"
        Me.Label_Main_Titre.Size = New System.Drawing.Size(430, 50)
        Me.Label_Main_Titre.TabIndex = 7
        Me.Label_Main_Titre.Text = "Info"
        Me.Label_Main_Titre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(500, 10)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(21, 50)
        Me.Panel6.TabIndex = 21
        '
        'Label8
        '
        Me.TableLayoutPanel_Main.SetColumnSpan(Me.Label8, 2)
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.Font = New System.Drawing.Font("Segoe UI Light", 14.0!)
        Me.Label8.Location = New System.Drawing.Point(23, 82)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(216, 41)
        Me.Label8.TabIndex = 22
        Me.Label8.Text = "SSID"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.TableLayoutPanel_Main.SetColumnSpan(Me.Label1, 2)
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Light", 14.0!)
        Me.Label1.Location = New System.Drawing.Point(23, 123)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(216, 41)
        Me.Label1.TabIndex = 23
        Me.Label1.Text = "Statut"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.TableLayoutPanel_Main.SetColumnSpan(Me.Label2, 2)
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Segoe UI Light", 14.0!)
        Me.Label2.Location = New System.Drawing.Point(23, 205)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(216, 41)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "Download"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.TableLayoutPanel_Main.SetColumnSpan(Me.Label3, 2)
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Font = New System.Drawing.Font("Segoe UI Light", 14.0!)
        Me.Label3.Location = New System.Drawing.Point(23, 246)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(216, 41)
        Me.Label3.TabIndex = 25
        Me.Label3.Text = "Upload"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_SSID
        '
        Me.Label_SSID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_SSID.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_SSID.Font = New System.Drawing.Font("Segoe UI Light", 9.0!)
        Me.Label_SSID.Location = New System.Drawing.Point(245, 85)
        Me.Label_SSID.Margin = New System.Windows.Forms.Padding(3)
        Me.Label_SSID.Name = "Label_SSID"
        Me.Label_SSID.Size = New System.Drawing.Size(252, 35)
        Me.Label_SSID.TabIndex = 26
        Me.Label_SSID.Text = "--"
        Me.Label_SSID.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Statut
        '
        Me.Label_Statut.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_Statut.Font = New System.Drawing.Font("Segoe UI Light", 9.0!)
        Me.Label_Statut.Location = New System.Drawing.Point(245, 126)
        Me.Label_Statut.Margin = New System.Windows.Forms.Padding(3)
        Me.Label_Statut.Name = "Label_Statut"
        Me.Label_Statut.Size = New System.Drawing.Size(252, 35)
        Me.Label_Statut.TabIndex = 27
        Me.Label_Statut.Text = "--"
        Me.Label_Statut.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Down
        '
        Me.Label_Down.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_Down.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_Down.Font = New System.Drawing.Font("Segoe UI Light", 9.0!)
        Me.Label_Down.Location = New System.Drawing.Point(245, 208)
        Me.Label_Down.Margin = New System.Windows.Forms.Padding(3)
        Me.Label_Down.Name = "Label_Down"
        Me.Label_Down.Size = New System.Drawing.Size(252, 35)
        Me.Label_Down.TabIndex = 28
        Me.Label_Down.Text = "--"
        Me.Label_Down.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Up
        '
        Me.Label_Up.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_Up.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_Up.Font = New System.Drawing.Font("Segoe UI Light", 9.0!)
        Me.Label_Up.Location = New System.Drawing.Point(245, 249)
        Me.Label_Up.Margin = New System.Windows.Forms.Padding(3)
        Me.Label_Up.Name = "Label_Up"
        Me.Label_Up.Size = New System.Drawing.Size(252, 35)
        Me.Label_Up.TabIndex = 29
        Me.Label_Up.Text = "--"
        Me.Label_Up.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.TableLayoutPanel_Main.SetColumnSpan(Me.Label4, 2)
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Font = New System.Drawing.Font("Segoe UI Light", 14.0!)
        Me.Label4.Location = New System.Drawing.Point(23, 164)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(216, 41)
        Me.Label4.TabIndex = 30
        Me.Label4.Text = "Adpater"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label_Adaptater
        '
        Me.Label_Adaptater.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_Adaptater.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label_Adaptater.Font = New System.Drawing.Font("Segoe UI Light", 9.0!)
        Me.Label_Adaptater.Location = New System.Drawing.Point(245, 167)
        Me.Label_Adaptater.Margin = New System.Windows.Forms.Padding(3)
        Me.Label_Adaptater.Name = "Label_Adaptater"
        Me.Label_Adaptater.Size = New System.Drawing.Size(252, 35)
        Me.Label_Adaptater.TabIndex = 31
        Me.Label_Adaptater.Text = "--"
        Me.Label_Adaptater.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Timer_Monitor
        '
        Me.Timer_Monitor.Interval = 500
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.TableLayoutPanel_Main.SetColumnSpan(Me.Panel1, 5)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 60)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(521, 10)
        Me.Panel1.TabIndex = 32
        '
        'FrmInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(174, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(521, 300)
        Me.ControlBox = False
        Me.Controls.Add(Me.TableLayoutPanel_Main)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmInfo"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TableLayoutPanel_Main.ResumeLayout(False)
        Me.TableLayoutPanel_Main.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        CType(Me.PictureBox_Quitter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel_Main As TableLayoutPanel
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents PictureBox_Quitter As PictureBox
    Friend WithEvents Label_Main_Titre As Label
    Friend WithEvents Panel6 As Panel
    Friend WithEvents Label8 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label_SSID As Label
    Friend WithEvents Label_Statut As Label
    Friend WithEvents Label_Down As Label
    Friend WithEvents Label_Up As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label_Adaptater As Label
    Friend WithEvents Timer_Monitor As Timer
    Friend WithEvents Panel1 As Panel
End Class
