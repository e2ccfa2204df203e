<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMovieInfo
    Inherits DevComponents.DotNetBar.Office2007Form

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMovieInfo))
        Me.picBox = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btnClose = New DevComponents.DotNetBar.ButtonX()
        Me.btnBuyMore = New DevComponents.DotNetBar.ButtonX()
        Me.textDescription = New System.Windows.Forms.TextBox()
        Me.lnkTitle = New System.Windows.Forms.LinkLabel()
        Me.StyleManager1 = New DevComponents.DotNetBar.StyleManager(Me.components)
        Me.lnkYear = New System.Windows.Forms.LinkLabel()
        Me.lnkLength = New System.Windows.Forms.LinkLabel()
        Me.lnkRating = New System.Windows.Forms.LinkLabel()
        Me.lnkGenre = New System.Windows.Forms.LinkLabel()
        Me.lnkStudio = New System.Windows.Forms.LinkLabel()
        Me.lnkCasting = New System.Windows.Forms.LinkLabel()
        CType(Me.picBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picBox
        '
        Me.picBox.BackColor = System.Drawing.Color.Transparent
        Me.picBox.Location = New System.Drawing.Point(12, 12)
        Me.picBox.MaximumSize = New System.Drawing.Size(150, 205)
        Me.picBox.MinimumSize = New System.Drawing.Size(150, 205)
        Me.picBox.Name = "picBox"
        Me.picBox.Size = New System.Drawing.Size(150, 205)
        Me.picBox.TabIndex = 0
        Me.picBox.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(180, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(30, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Title:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(177, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Year:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(168, 66)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(43, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Length:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(168, 92)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Rating:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(164, 121)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(45, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Genere:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(169, 148)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 13)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Studio:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(164, 174)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(45, 13)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "Casting:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 234)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(63, 13)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "Description:"
        '
        'btnClose
        '
        Me.btnClose.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnClose.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
        Me.btnClose.Location = New System.Drawing.Point(360, 442)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(88, 34)
        Me.btnClose.Style = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.btnClose.TabIndex = 9
        Me.btnClose.Text = "Close"
        '
        'btnBuyMore
        '
        Me.btnBuyMore.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnBuyMore.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
        Me.btnBuyMore.Location = New System.Drawing.Point(12, 442)
        Me.btnBuyMore.Name = "btnBuyMore"
        Me.btnBuyMore.Size = New System.Drawing.Size(150, 34)
        Me.btnBuyMore.Style = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.btnBuyMore.TabIndex = 10
        Me.btnBuyMore.Text = "Buy more movies like this"
        Me.btnBuyMore.Visible = False
        '
        'textDescription
        '
        Me.textDescription.Location = New System.Drawing.Point(15, 250)
        Me.textDescription.Multiline = True
        Me.textDescription.Name = "textDescription"
        Me.textDescription.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.textDescription.Size = New System.Drawing.Size(433, 175)
        Me.textDescription.TabIndex = 19
        '
        'lnkTitle
        '
        Me.lnkTitle.Location = New System.Drawing.Point(209, 18)
        Me.lnkTitle.Name = "lnkTitle"
        Me.lnkTitle.Size = New System.Drawing.Size(238, 24)
        Me.lnkTitle.TabIndex = 20
        Me.lnkTitle.TabStop = True
        Me.lnkTitle.Text = "lnkTitle"
        '
        'StyleManager1
        '
        Me.StyleManager1.ManagerStyle = CType(6, DevComponents.DotNetBar.eStyle)
        '
        'lnkYear
        '
        Me.lnkYear.Location = New System.Drawing.Point(209, 42)
        Me.lnkYear.Name = "lnkYear"
        Me.lnkYear.Size = New System.Drawing.Size(238, 24)
        Me.lnkYear.TabIndex = 21
        Me.lnkYear.TabStop = True
        Me.lnkYear.Text = "lnkYear"
        '
        'lnkLength
        '
        Me.lnkLength.Location = New System.Drawing.Point(210, 66)
        Me.lnkLength.Name = "lnkLength"
        Me.lnkLength.Size = New System.Drawing.Size(238, 24)
        Me.lnkLength.TabIndex = 22
        Me.lnkLength.TabStop = True
        Me.lnkLength.Text = "LinkLabel2"
        '
        'lnkRating
        '
        Me.lnkRating.Location = New System.Drawing.Point(209, 92)
        Me.lnkRating.Name = "lnkRating"
        Me.lnkRating.Size = New System.Drawing.Size(238, 24)
        Me.lnkRating.TabIndex = 23
        Me.lnkRating.TabStop = True
        Me.lnkRating.Text = "LinkLabel3"
        '
        'lnkGenre
        '
        Me.lnkGenre.Location = New System.Drawing.Point(209, 120)
        Me.lnkGenre.Name = "lnkGenre"
        Me.lnkGenre.Size = New System.Drawing.Size(238, 24)
        Me.lnkGenre.TabIndex = 24
        Me.lnkGenre.TabStop = True
        Me.lnkGenre.Text = "LinkLabel4"
        '
        'lnkStudio
        '
        Me.lnkStudio.Location = New System.Drawing.Point(210, 146)
        Me.lnkStudio.Name = "lnkStudio"
        Me.lnkStudio.Size = New System.Drawing.Size(238, 24)
        Me.lnkStudio.TabIndex = 25
        Me.lnkStudio.TabStop = True
        Me.lnkStudio.Text = "LinkLabel5"
        '
        'lnkCasting
        '
        Me.lnkCasting.Location = New System.Drawing.Point(209, 174)
        Me.lnkCasting.Name = "lnkCasting"
        Me.lnkCasting.Size = New System.Drawing.Size(238, 24)
        Me.lnkCasting.TabIndex = 26
        Me.lnkCasting.TabStop = True
        Me.lnkCasting.Text = "LinkLabel6"
        '
        'frmMovieInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(460, 488)
        Me.Controls.Add(Me.lnkCasting)
        Me.Controls.Add(Me.lnkStudio)
        Me.Controls.Add(Me.lnkGenre)
        Me.Controls.Add(Me.lnkRating)
        Me.Controls.Add(Me.lnkLength)
        Me.Controls.Add(Me.lnkYear)
        Me.Controls.Add(Me.lnkTitle)
        Me.Controls.Add(Me.textDescription)
        Me.Controls.Add(Me.btnBuyMore)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.picBox)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmMovieInfo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Movie Information - You inserted"
        CType(Me.picBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents picBox As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btnClose As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnBuyMore As DevComponents.DotNetBar.ButtonX
    Friend WithEvents textDescription As System.Windows.Forms.TextBox
    Friend WithEvents lnkTitle As System.Windows.Forms.LinkLabel
    Friend WithEvents StyleManager1 As DevComponents.DotNetBar.StyleManager
    Friend WithEvents lnkYear As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkLength As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkRating As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkGenre As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkStudio As System.Windows.Forms.LinkLabel
    Friend WithEvents lnkCasting As System.Windows.Forms.LinkLabel
End Class
