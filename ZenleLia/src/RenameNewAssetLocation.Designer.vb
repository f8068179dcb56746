<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RenameNewAssetLocation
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RenameNewAssetLocation))
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Button4 = New System.Windows.Forms.Button()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ListView1
        '
        Me.ListView1.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.ListView1.HideSelection = False
        Me.ListView1.LargeImageList = Me.ImageList1
        Me.ListView1.Location = New System.Drawing.Point(12, 31)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(462, 262)
        Me.ListView1.TabIndex = 19
        Me.ListView1.UseCompatibleStateImageBehavior = False
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "homeicon.png")
        Me.ImageList1.Images.SetKeyName(1, "images.jpg")
        Me.ImageList1.Images.SetKeyName(2, "trashfull.png")
        Me.ImageList1.Images.SetKeyName(3, "Xi4Dox_by_artistone_3.jpg")
        Me.ImageList1.Images.SetKeyName(4, "5.png")
        Me.ImageList1.Images.SetKeyName(5, "Antique_icons_by_artisttwo.jpg")
        Me.ImageList1.Images.SetKeyName(6, "apn Box.png")
        Me.ImageList1.Images.SetKeyName(7, "barn3562.gif")
        Me.ImageList1.Images.SetKeyName(8, "bed.jpeg")
        Me.ImageList1.Images.SetKeyName(9, "Black SRT-4.png")
        Me.ImageList1.Images.SetKeyName(10, "book CD.png")
        Me.ImageList1.Images.SetKeyName(11, "Boxes_by_artistthree.jpg")
        Me.ImageList1.Images.SetKeyName(12, "Cadenas.png")
        Me.ImageList1.Images.SetKeyName(13, "casque micro.png")
        Me.ImageList1.Images.SetKeyName(14, "cle a molette.png")
        Me.ImageList1.Images.SetKeyName(15, "couch-thumb-200x155-21786.jpg")
        Me.ImageList1.Images.SetKeyName(16, "dark_blue_icon_set_by_artistfour.jpg")
        Me.ImageList1.Images.SetKeyName(17, "Dés.png")
        Me.ImageList1.Images.SetKeyName(18, "Dodge RAM SRT-10.png")
        Me.ImageList1.Images.SetKeyName(19, "Dodge-SRT8.png")
        Me.ImageList1.Images.SetKeyName(20, "download box seule.png")
        Me.ImageList1.Images.SetKeyName(21, "dresser.jpeg")
        Me.ImageList1.Images.SetKeyName(22, "Falcon.png")
        Me.ImageList1.Images.SetKeyName(23, "favoris'Box Métal.png")
        Me.ImageList1.Images.SetKeyName(24, "flat-panel-icon.png")
        Me.ImageList1.Images.SetKeyName(25, "Icons_by_artistfive.jpg")
        Me.ImageList1.Images.SetKeyName(26, "images.jpeg")
        Me.ImageList1.Images.SetKeyName(27, "images4.jpeg")
        Me.ImageList1.Images.SetKeyName(28, "images5.jpeg")
        Me.ImageList1.Images.SetKeyName(29, "images6.jpeg")
        Me.ImageList1.Images.SetKeyName(30, "jumelles Bagg's&Box.png")
        Me.ImageList1.Images.SetKeyName(31, "ARTISTSIX_Olympic_games_ICON_by_artistsix.jpg")
        Me.ImageList1.Images.SetKeyName(32, "ARTISTSIX_Olympic_games_ICON_by_artistsix2.jpg")
        Me.ImageList1.Images.SetKeyName(33, "panneau  de configuration Bagg's v2.png")
        Me.ImageList1.Images.SetKeyName(34, "Safety Box v2.png")
        Me.ImageList1.Images.SetKeyName(35, "souris .png")
        Me.ImageList1.Images.SetKeyName(36, "stylo.png")
        Me.ImageList1.Images.SetKeyName(37, "suzuki.jpeg")
        Me.ImageList1.Images.SetKeyName(38, "tournevis .png")
        Me.ImageList1.Images.SetKeyName(39, "Website_icons___scetch___by_artistseven.jpg")
        Me.ImageList1.Images.SetKeyName(40, "Xi4Dox_by_artistone2_.jpg")
        Me.ImageList1.Images.SetKeyName(41, "garage.jpg")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(139, 25)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "Choose an Icon:"
        Me.Label1.UseCompatibleTextRendering = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(408, 430)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 17
        Me.Button2.Text = "Cancel"
        Me.Button2.UseCompatibleTextRendering = True
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(332, 430)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 16
        Me.Button1.Text = "Ok"
        Me.Button1.UseCompatibleTextRendering = True
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(13, 386)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(470, 20)
        Me.TextBox1.TabIndex = 15
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 355)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(227, 25)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Enter New Location Name:"
        Me.Label2.UseCompatibleTextRendering = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Location = New System.Drawing.Point(146, 306)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(52, 37)
        Me.PictureBox1.TabIndex = 29
        Me.PictureBox1.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 315)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(125, 25)
        Me.Label3.TabIndex = 28
        Me.Label3.Text = "Selected Icon:"
        Me.Label3.UseCompatibleTextRendering = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(313, 299)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 30
        Me.Button3.Text = "Add Image"
        Me.Button3.UseCompatibleTextRendering = True
        Me.Button3.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(394, 299)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(84, 23)
        Me.Button4.TabIndex = 34
        Me.Button4.Text = "Delete Image"
        Me.Button4.UseCompatibleTextRendering = True
        Me.Button4.UseVisualStyleBackColor = True
        '
        'RenameNewAssetLocation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.button9
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(507, 488)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "RenameNewAssetLocation"
        Me.Text = "RenameNewAssetLocation"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Button4 As System.Windows.Forms.Button
End Class
