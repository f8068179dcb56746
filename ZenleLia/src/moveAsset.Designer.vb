<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class moveAsset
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(moveAsset))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(13, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(245, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Choose where to move the asset:"
        '
        'TreeView1
        '
        Me.TreeView1.AllowDrop = True
        Me.TreeView1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeView1.HideSelection = False
        Me.TreeView1.HotTracking = True
        Me.TreeView1.ImageKey = "home.PNG"
        Me.TreeView1.ImageList = Me.ImageList1
        Me.TreeView1.Location = New System.Drawing.Point(12, 36)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.SelectedImageIndex = 0
        Me.TreeView1.Size = New System.Drawing.Size(473, 177)
        Me.TreeView1.TabIndex = 11
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "homeicon.png")
        Me.ImageList1.Images.SetKeyName(1, "images.jpg")
        Me.ImageList1.Images.SetKeyName(2, "Xi4Dox_by_panoramix_3.jpg")
        Me.ImageList1.Images.SetKeyName(3, "5.png")
        Me.ImageList1.Images.SetKeyName(4, "Antique_icons_by_paradis24434.jpg")
        Me.ImageList1.Images.SetKeyName(5, "apn Box.png")
        Me.ImageList1.Images.SetKeyName(6, "barn3562.gif")
        Me.ImageList1.Images.SetKeyName(7, "bed.jpeg")
        Me.ImageList1.Images.SetKeyName(8, "Black SRT-4.png")
        Me.ImageList1.Images.SetKeyName(9, "book CD.png")
        Me.ImageList1.Images.SetKeyName(10, "Boxes_by_adam3k.jpg")
        Me.ImageList1.Images.SetKeyName(11, "Cadenas.png")
        Me.ImageList1.Images.SetKeyName(12, "casque micro.png")
        Me.ImageList1.Images.SetKeyName(13, "cle a molette.png")
        Me.ImageList1.Images.SetKeyName(14, "couch-thumb-200x155-21786.jpg")
        Me.ImageList1.Images.SetKeyName(15, "dark_blue_icon_set_by_blind91.jpg")
        Me.ImageList1.Images.SetKeyName(16, "Dés.png")
        Me.ImageList1.Images.SetKeyName(17, "Dodge RAM SRT-10.png")
        Me.ImageList1.Images.SetKeyName(18, "Dodge-SRT8.png")
        Me.ImageList1.Images.SetKeyName(19, "download box seule.png")
        Me.ImageList1.Images.SetKeyName(20, "dresser.jpeg")
        Me.ImageList1.Images.SetKeyName(21, "Falcon.png")
        Me.ImageList1.Images.SetKeyName(22, "favoris'Box Métal.png")
        Me.ImageList1.Images.SetKeyName(23, "flat-panel-icon.png")
        Me.ImageList1.Images.SetKeyName(24, "Icons_by_lecoupdulapin.jpg")
        Me.ImageList1.Images.SetKeyName(25, "images.jpeg")
        Me.ImageList1.Images.SetKeyName(26, "images4.jpeg")
        Me.ImageList1.Images.SetKeyName(27, "images5.jpeg")
        Me.ImageList1.Images.SetKeyName(28, "images6.jpeg")
        Me.ImageList1.Images.SetKeyName(29, "jumelles Bagg's&Box.png")
        Me.ImageList1.Images.SetKeyName(30, "KIDAUBIS_Olympic_games_ICON_by_kidaubis.jpg")
        Me.ImageList1.Images.SetKeyName(31, "KIDAUBIS_Olympic_games_ICON_by_kidaubis2.jpg")
        Me.ImageList1.Images.SetKeyName(32, "panneau  de configuration Bagg's v2.png")
        Me.ImageList1.Images.SetKeyName(33, "Safety Box v2.png")
        Me.ImageList1.Images.SetKeyName(34, "souris .png")
        Me.ImageList1.Images.SetKeyName(35, "stylo.png")
        Me.ImageList1.Images.SetKeyName(36, "suzuki.jpeg")
        Me.ImageList1.Images.SetKeyName(37, "tournevis .png")
        Me.ImageList1.Images.SetKeyName(38, "Website_icons___scetch___by_BraveDesign.jpg")
        Me.ImageList1.Images.SetKeyName(39, "Xi4Dox_by_panoramix2_.jpg")
        '
        'moveAsset
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(497, 292)
        Me.Controls.Add(Me.TreeView1)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "moveAsset"
        Me.Text = "Move Asset"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
End Class
