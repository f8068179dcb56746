<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NewLocation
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NewLocation))
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.OrginalList = New System.Windows.Forms.ImageList(Me.components)
        Me.Button4 = New System.Windows.Forms.Button()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 345)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(174, 25)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Enter New Location:"
        Me.Label2.UseCompatibleTextRendering = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(13, 376)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(455, 20)
        Me.TextBox1.TabIndex = 3
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(318, 437)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "Ok"
        Me.Button1.UseCompatibleTextRendering = True
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(394, 437)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 5
        Me.Button2.Text = "Cancel"
        Me.Button2.UseCompatibleTextRendering = True
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(139, 25)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Choose an Icon:"
        Me.Label1.UseCompatibleTextRendering = True
        '
        'ListView1
        '
        Me.ListView1.LargeImageList = Me.ImageList1
        Me.ListView1.Location = New System.Drawing.Point(16, 31)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(451, 253)
        Me.ListView1.TabIndex = 7
        Me.ListView1.UseCompatibleStateImageBehavior = False
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "homeicon.png")
        Me.ImageList1.Images.SetKeyName(1, "images.jpg")
        Me.ImageList1.Images.SetKeyName(2, "trashfull.png")
        Me.ImageList1.Images.SetKeyName(3, "Xi4Dox_by_artistA_3.jpg")
        Me.ImageList1.Images.SetKeyName(4, "5.png")
        Me.ImageList1.Images.SetKeyName(5, "Antique_icons_by_artistB.jpg")
        Me.ImageList1.Images.SetKeyName(6, "apn Box.png")
        Me.ImageList1.Images.SetKeyName(7, "barn3562.gif")
        Me.ImageList1.Images.SetKeyName(8, "bed.jpeg")
        Me.ImageList1.Images.SetKeyName(9, "Black SRT-4.png")
        Me.ImageList1.Images.SetKeyName(10, "book CD.png")
        Me.ImageList1.Images.SetKeyName(11, "Boxes_by_artistC.jpg")
        Me.ImageList1.Images.SetKeyName(12, "Cadenas.png")
        Me.ImageList1.Images.SetKeyName(13, "casque micro.png")
        Me.ImageList1.Images.SetKeyName(14, "cle a molette.png")
        Me.ImageList1.Images.SetKeyName(15, "couch-thumb-200x155-21786.jpg")
        Me.ImageList1.Images.SetKeyName(16, "dark_blue_icon_set_by_artistD.jpg")
        Me.ImageList1.Images.SetKeyName(17, "Dés.png")
        Me.ImageList1.Images.SetKeyName(18, "Dodge RAM SRT-10.png")
        Me.ImageList1.Images.SetKeyName(19, "Dodge-SRT8.png")
        Me.ImageList1.Images.SetKeyName(20, "download box seule.png")
        Me.ImageList1.Images.SetKeyName(21, "dresser.jpeg")
        Me.ImageList1.Images.SetKeyName(22, "Falcon.png")
        Me.ImageList1.Images.SetKeyName(23, "favoris'Box Métal.png")
        Me.ImageList1.Images.SetKeyName(24, "flat-panel-icon.png")
        Me.ImageList1.Images.SetKeyName(25, "Icons_by_artistE.jpg")
        Me.ImageList1.Images.SetKeyName(26, "images.jpeg")
        Me.ImageList1.Images.SetKeyName(27, "images4.jpeg")
        Me.ImageList1.Images.SetKeyName(28, "images5.jpeg")
        Me.ImageList1.Images.SetKeyName(29, "images6.jpeg")
        Me.ImageList1.Images.SetKeyName(30, "jumelles Bagg's&Box.png")
        Me.ImageList1.Images.SetKeyName(31, "ARTISTF_Olympic_games_ICON_by_artistF.jpg")
        Me.ImageList1.Images.SetKeyName(32, "ARTISTF_Olympic_games_ICON_by_artistF2.jpg")
        Me.ImageList1.Images.SetKeyName(33, "panneau  de configuration Bagg's v2.png")
        Me.ImageList1.Images.SetKeyName(34, "Safety Box v2.png")
        Me.ImageList1.Images.SetKeyName(35, "souris .png")
        Me.ImageList1.Images.SetKeyName(36, "stylo.png")
        Me.ImageList1.Images.SetKeyName(37, "suzuki.jpeg")
        Me.ImageList1.Images.SetKeyName(38, "tournevis .png")
        Me.ImageList1.Images.SetKeyName(39, "Website_icons___scetch___by_artistG.jpg")
        Me.ImageList1.Images.SetKeyName(40, "Xi4Dox_by_artistA2_.jpg")
        Me.ImageList1.Images.SetKeyName(41, "garage.jpg")
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "folder.PNG")
        Me.ImageList2.Images.SetKeyName(1, "home.PNG")
        Me.ImageList2.Images.SetKeyName(2, "noimage.JPG")
        Me.ImageList2.Images.SetKeyName(3, "images.jpg")
        Me.ImageList2.Images.SetKeyName(4, "blank.PNG")
        Me.ImageList2.Images.SetKeyName(5, "images.jpeg")
        Me.ImageList2.Images.SetKeyName(6, "barn.jpeg")
        Me.ImageList2.Images.SetKeyName(7, "couch.jpeg")
        Me.ImageList2.Images.SetKeyName(8, "fridge.jpeg")
        Me.ImageList2.Images.SetKeyName(9, "building.JPG")
        Me.ImageList2.Images.SetKeyName(10, "images.jpg")
        Me.ImageList2.Images.SetKeyName(11, "file-manager.png")
        Me.ImageList2.Images.SetKeyName(12, "access.png")
        Me.ImageList2.Images.SetKeyName(13, "accessibility-directory.png")
        Me.ImageList2.Images.SetKeyName(14, "accessories-calculator.png")
        Me.ImageList2.Images.SetKeyName(15, "accessories-character-map.png")
        Me.ImageList2.Images.SetKeyName(16, "accessories-dictionary.png")
        Me.ImageList2.Images.SetKeyName(17, "alacarte.png")
        Me.ImageList2.Images.SetKeyName(18, "arts.png")
        Me.ImageList2.Images.SetKeyName(19, "audacity.png")
        Me.ImageList2.Images.SetKeyName(20, "bluetooth.png")
        Me.ImageList2.Images.SetKeyName(21, "brasero.png")
        Me.ImageList2.Images.SetKeyName(22, "calc.png")
        Me.ImageList2.Images.SetKeyName(23, "config-date.png")
        Me.ImageList2.Images.SetKeyName(24, "config-language.png")
        Me.ImageList2.Images.SetKeyName(25, "deskbar-applet.png")
        Me.ImageList2.Images.SetKeyName(26, "desktop-effects.png")
        Me.ImageList2.Images.SetKeyName(27, "drapes.png")
        Me.ImageList2.Images.SetKeyName(28, "dvd95.png")
        Me.ImageList2.Images.SetKeyName(29, "evolution-memos.png")
        Me.ImageList2.Images.SetKeyName(30, "exaile.png")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 304)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(125, 25)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Selected Icon:"
        Me.Label3.UseCompatibleTextRendering = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Location = New System.Drawing.Point(146, 295)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(52, 37)
        Me.PictureBox1.TabIndex = 9
        Me.PictureBox1.TabStop = False
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(302, 290)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 10
        Me.Button3.Text = "Add Image"
        Me.Button3.UseCompatibleTextRendering = True
        Me.Button3.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'OrginalList
        '
        Me.OrginalList.ImageStream = CType(resources.GetObject("OrginalList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.OrginalList.TransparentColor = System.Drawing.Color.Transparent
        Me.OrginalList.Images.SetKeyName(0, "homeicon.png")
        Me.OrginalList.Images.SetKeyName(1, "images.jpg")
        Me.OrginalList.Images.SetKeyName(2, "fulltrashcan.png")
        Me.OrginalList.Images.SetKeyName(3, "Xi4Dox_by_artistA_3.jpg")
        Me.OrginalList.Images.SetKeyName(4, "5.png")
        Me.OrginalList.Images.SetKeyName(5, "Antique_icons_by_artistB.jpg")
        Me.OrginalList.Images.SetKeyName(6, "apn Box.png")
        Me.OrginalList.Images.SetKeyName(7, "barn3562.gif")
        Me.OrginalList.Images.SetKeyName(8, "bed.jpeg")
        Me.OrginalList.Images.SetKeyName(9, "Black SRT-4.png")
        Me.OrginalList.Images.SetKeyName(10, "book CD.png")
        Me.OrginalList.Images.SetKeyName(11, "Boxes_by_artistC.jpg")
        Me.OrginalList.Images.SetKeyName(12, "Cadenas.png")
        Me.OrginalList.Images.SetKeyName(13, "casque micro.png")
        Me.OrginalList.Images.SetKeyName(14, "cle a molette.png")
        Me.OrginalList.Images.SetKeyName(15, "couch-thumb-200x155-21786.jpg")
        Me.OrginalList.Images.SetKeyName(16, "dark_blue_icon_set_by_artistD.jpg")
        Me.OrginalList.Images.SetKeyName(17, "Dés.png")
        Me.OrginalList.Images.SetKeyName(18, "Dodge RAM SRT-10.png")
        Me.OrginalList.Images.SetKeyName(19, "Dodge-SRT8.png")
        Me.OrginalList.Images.SetKeyName(20, "download box seule.png")
        Me.OrginalList.Images.SetKeyName(21, "dresser.jpeg")
        Me.OrginalList.Images.SetKeyName(22, "Falcon.png")
        Me.OrginalList.Images.SetKeyName(23, "favoris'Box Métal.png")
        Me.OrginalList.Images.SetKeyName(24, "flat-panel-icon.png")
        Me.OrginalList.Images.SetKeyName(25, "Icons_by_artistE.jpg")
        Me.OrginalList.Images.SetKeyName(26, "images.jpeg")
        Me.OrginalList.Images.SetKeyName(27, "images4.jpeg")
        Me.OrginalList.Images.SetKeyName(28, "images5.jpeg")
        Me.OrginalList.Images.SetKeyName(29, "images6.jpeg")
        Me.OrginalList.Images.SetKeyName(30, "jumelles Bagg's&Box.png")
        Me.OrginalList.Images.SetKeyName(31, "ARTISTF_Olympic_games_ICON_by_artistF.jpg")
        Me.OrginalList.Images.SetKeyName(32, "ARTISTF_Olympic_games_ICON_by_artistF2.jpg")
        Me.OrginalList.Images.SetKeyName(33, "panneau  de configuration Bagg's v2.png")
        Me.OrginalList.Images.SetKeyName(34, "Safety Box v2.png")
        Me.OrginalList.Images.SetKeyName(35, "souris .png")
        Me.OrginalList.Images.SetKeyName(36, "stylo.png")
        Me.OrginalList.Images.SetKeyName(37, "suzuki.jpeg")
        Me.OrginalList.Images.SetKeyName(38, "tournevis .png")
        Me.OrginalList.Images.SetKeyName(39, "Website_icons___scetch___by_artistG.jpg")
        Me.OrginalList.Images.SetKeyName(40, "Xi4Dox_by_artistA2_.jpg")
        Me.OrginalList.Images.SetKeyName(41, "garage.jpg")
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(383, 290)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(84, 23)
        Me.Button4.TabIndex = 11
        Me.Button4.Text = "Delete Image"
        Me.Button4.UseCompatibleTextRendering = True
        Me.Button4.UseVisualStyleBackColor = True
        '
        'NewLocation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.ZenleLia.My.Resources.Resources.button9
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
        Me.Name = "NewLocation"
        Me.Text = "NewLocation"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents OrginalList As System.Windows.Forms.ImageList
    Friend WithEvents Button4 As System.Windows.Forms.Button
End Class
