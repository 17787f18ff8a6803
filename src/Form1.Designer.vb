<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Table1List = New System.Windows.Forms.ImageList(Me.components)
        Me.Table2List = New System.Windows.Forms.ImageList(Me.components)
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Player1 = New System.Windows.Forms.Label()
        Me.Player2 = New System.Windows.Forms.Label()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Card5Table1 = New System.Windows.Forms.PictureBox()
        Me.Card4Table1 = New System.Windows.Forms.PictureBox()
        Me.Card3Table1 = New System.Windows.Forms.PictureBox()
        Me.Card2Table1 = New System.Windows.Forms.PictureBox()
        Me.Card1Table1 = New System.Windows.Forms.PictureBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Card5Table2 = New System.Windows.Forms.PictureBox()
        Me.Card4Table2 = New System.Windows.Forms.PictureBox()
        Me.Card3Table2 = New System.Windows.Forms.PictureBox()
        Me.Card2Table2 = New System.Windows.Forms.PictureBox()
        Me.Card1Table2 = New System.Windows.Forms.PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.Card5Table1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Card4Table1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Card3Table1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Card2Table1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Card1Table1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Card5Table2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Card4Table2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Card3Table2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Card2Table2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Card1Table2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 28.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(322, 48)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(200, 44)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "BlackJack"
        '
        'Table1List
        '
        Me.Table1List.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.Table1List.ImageSize = New System.Drawing.Size(16, 16)
        Me.Table1List.TransparentColor = System.Drawing.Color.Transparent
        '
        'Table2List
        '
        Me.Table2List.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.Table2List.ImageSize = New System.Drawing.Size(16, 16)
        Me.Table2List.TransparentColor = System.Drawing.Color.Transparent
        '
        'Button1
        '
        Me.Button1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(97, 194)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(268, 204)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "&Single Player"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(485, 194)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(268, 204)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "&Multi Player"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Location = New System.Drawing.Point(12, 9)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(866, 481)
        Me.Panel1.TabIndex = 3
        '
        'Panel2
        '
        Me.Panel2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Location = New System.Drawing.Point(12, 9)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(866, 481)
        Me.Panel2.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(307, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(228, 42)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Player Mode"
        '
        'Panel4
        '
        Me.Panel4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel4.Controls.Add(Me.Button3)
        Me.Panel4.Location = New System.Drawing.Point(31, 116)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(809, 353)
        Me.Panel4.TabIndex = 0
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(299, 96)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(182, 114)
        Me.Button3.TabIndex = 1
        Me.Button3.Text = "S&tart Game"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.Label16)
        Me.Panel3.Controls.Add(Me.Label15)
        Me.Panel3.Controls.Add(Me.Label14)
        Me.Panel3.Controls.Add(Me.Label13)
        Me.Panel3.Controls.Add(Me.Label12)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.Panel5)
        Me.Panel3.Controls.Add(Me.Button6)
        Me.Panel3.Controls.Add(Me.Button5)
        Me.Panel3.Controls.Add(Me.Card5Table1)
        Me.Panel3.Controls.Add(Me.Card4Table1)
        Me.Panel3.Controls.Add(Me.Card3Table1)
        Me.Panel3.Controls.Add(Me.Card2Table1)
        Me.Panel3.Controls.Add(Me.Card1Table1)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.Card5Table2)
        Me.Panel3.Controls.Add(Me.Card4Table2)
        Me.Panel3.Controls.Add(Me.Card3Table2)
        Me.Panel3.Controls.Add(Me.Card2Table2)
        Me.Panel3.Controls.Add(Me.Card1Table2)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.Button4)
        Me.Panel3.Location = New System.Drawing.Point(31, 119)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(809, 350)
        Me.Panel3.TabIndex = 2
        '
        'Label16
        '
        Me.Label16.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Lime
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(759, 100)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(37, 13)
        Me.Label16.TabIndex = 47
        Me.Label16.Text = "Active"
        '
        'Label15
        '
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Lime
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(328, 100)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(37, 13)
        Me.Label15.TabIndex = 46
        Me.Label15.Text = "Active"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(436, 100)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(45, 13)
        Me.Label14.TabIndex = 45
        Me.Label14.Text = "Player 2"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(12, 100)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(45, 13)
        Me.Label13.TabIndex = 44
        Me.Label13.Text = "Player 1"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(104, 267)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(0, 15)
        Me.Label12.TabIndex = 43
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(30, 292)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(74, 31)
        Me.Label3.TabIndex = 41
        Me.Label3.Text = "Log: "
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Player1)
        Me.Panel5.Controls.Add(Me.Player2)
        Me.Panel5.Location = New System.Drawing.Point(12, 247)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(784, 17)
        Me.Panel5.TabIndex = 40
        '
        'Player1
        '
        Me.Player1.AutoSize = True
        Me.Player1.Location = New System.Drawing.Point(156, 0)
        Me.Player1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Player1.Name = "Player1"
        Me.Player1.Size = New System.Drawing.Size(46, 13)
        Me.Player1.TabIndex = 37
        Me.Player1.Text = "Value: 0"
        '
        'Player2
        '
        Me.Player2.AutoSize = True
        Me.Player2.Location = New System.Drawing.Point(566, 0)
        Me.Player2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Player2.Name = "Player2"
        Me.Player2.Size = New System.Drawing.Size(74, 13)
        Me.Player2.TabIndex = 30
        Me.Player2.Text = "Value: Hidden"
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(721, 15)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(75, 45)
        Me.Button6.TabIndex = 39
        Me.Button6.Text = "&Restart"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(95, 15)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(75, 45)
        Me.Button5.TabIndex = 38
        Me.Button5.Text = "&Hold"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Card5Table1
        '
        Me.Card5Table1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Card5Table1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Card5Table1.Location = New System.Drawing.Point(304, 118)
        Me.Card5Table1.Margin = New System.Windows.Forms.Padding(2)
        Me.Card5Table1.Name = "Card5Table1"
        Me.Card5Table1.Size = New System.Drawing.Size(69, 109)
        Me.Card5Table1.TabIndex = 36
        Me.Card5Table1.TabStop = False
        '
        'Card4Table1
        '
        Me.Card4Table1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Card4Table1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Card4Table1.Location = New System.Drawing.Point(231, 118)
        Me.Card4Table1.Margin = New System.Windows.Forms.Padding(2)
        Me.Card4Table1.Name = "Card4Table1"
        Me.Card4Table1.Size = New System.Drawing.Size(69, 109)
        Me.Card4Table1.TabIndex = 35
        Me.Card4Table1.TabStop = False
        '
        'Card3Table1
        '
        Me.Card3Table1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Card3Table1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Card3Table1.Location = New System.Drawing.Point(158, 118)
        Me.Card3Table1.Margin = New System.Windows.Forms.Padding(2)
        Me.Card3Table1.Name = "Card3Table1"
        Me.Card3Table1.Size = New System.Drawing.Size(69, 109)
        Me.Card3Table1.TabIndex = 34
        Me.Card3Table1.TabStop = False
        '
        'Card2Table1
        '
        Me.Card2Table1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Card2Table1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Card2Table1.Location = New System.Drawing.Point(85, 118)
        Me.Card2Table1.Margin = New System.Windows.Forms.Padding(2)
        Me.Card2Table1.Name = "Card2Table1"
        Me.Card2Table1.Size = New System.Drawing.Size(69, 109)
        Me.Card2Table1.TabIndex = 33
        Me.Card2Table1.TabStop = False
        '
        'Card1Table1
        '
        Me.Card1Table1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Card1Table1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Card1Table1.Location = New System.Drawing.Point(12, 118)
        Me.Card1Table1.Margin = New System.Windows.Forms.Padding(2)
        Me.Card1Table1.Name = "Card1Table1"
        Me.Card1Table1.Size = New System.Drawing.Size(69, 109)
        Me.Card1Table1.TabIndex = 32
        Me.Card1Table1.TabStop = False
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(173, 92)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(44, 24)
        Me.Label6.TabIndex = 31
        Me.Label6.Text = "You"
        '
        'Card5Table2
        '
        Me.Card5Table2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Card5Table2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Card5Table2.Location = New System.Drawing.Point(727, 118)
        Me.Card5Table2.Margin = New System.Windows.Forms.Padding(2)
        Me.Card5Table2.Name = "Card5Table2"
        Me.Card5Table2.Size = New System.Drawing.Size(69, 109)
        Me.Card5Table2.TabIndex = 29
        Me.Card5Table2.TabStop = False
        '
        'Card4Table2
        '
        Me.Card4Table2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Card4Table2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Card4Table2.Location = New System.Drawing.Point(654, 118)
        Me.Card4Table2.Margin = New System.Windows.Forms.Padding(2)
        Me.Card4Table2.Name = "Card4Table2"
        Me.Card4Table2.Size = New System.Drawing.Size(69, 109)
        Me.Card4Table2.TabIndex = 27
        Me.Card4Table2.TabStop = False
        '
        'Card3Table2
        '
        Me.Card3Table2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Card3Table2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Card3Table2.Location = New System.Drawing.Point(581, 118)
        Me.Card3Table2.Margin = New System.Windows.Forms.Padding(2)
        Me.Card3Table2.Name = "Card3Table2"
        Me.Card3Table2.Size = New System.Drawing.Size(69, 109)
        Me.Card3Table2.TabIndex = 26
        Me.Card3Table2.TabStop = False
        '
        'Card2Table2
        '
        Me.Card2Table2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Card2Table2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Card2Table2.Location = New System.Drawing.Point(508, 118)
        Me.Card2Table2.Margin = New System.Windows.Forms.Padding(2)
        Me.Card2Table2.Name = "Card2Table2"
        Me.Card2Table2.Size = New System.Drawing.Size(69, 109)
        Me.Card2Table2.TabIndex = 25
        Me.Card2Table2.TabStop = False
        '
        'Card1Table2
        '
        Me.Card1Table2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Card1Table2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Card1Table2.Location = New System.Drawing.Point(435, 118)
        Me.Card1Table2.Margin = New System.Windows.Forms.Padding(2)
        Me.Card1Table2.Name = "Card1Table2"
        Me.Card1Table2.Size = New System.Drawing.Size(69, 109)
        Me.Card1Table2.TabIndex = 23
        Me.Card1Table2.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(568, 92)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(93, 24)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "Computer"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(12, 15)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(75, 45)
        Me.Button4.TabIndex = 3
        Me.Button4.Text = "&Deal"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(19, 1)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(69, 13)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "Copyright (c) "
        '
        'Panel6
        '
        Me.Panel6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel6.BackColor = System.Drawing.Color.Transparent
        Me.Panel6.Controls.Add(Me.Label17)
        Me.Panel6.Controls.Add(Me.Label11)
        Me.Panel6.Controls.Add(Me.Panel7)
        Me.Panel6.Controls.Add(Me.LinkLabel1)
        Me.Panel6.Controls.Add(Me.Label7)
        Me.Panel6.Controls.Add(Me.Panel8)
        Me.Panel6.Location = New System.Drawing.Point(2, 499)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(887, 22)
        Me.Panel6.TabIndex = 7
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(145, 1)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(31, 13)
        Me.Label17.TabIndex = 8
        Me.Label17.Text = "2013"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(172, 1)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(125, 13)
        Me.Label11.TabIndex = 7
        Me.Label11.Text = ". Idea by Alex Morgan"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Button7)
        Me.Panel7.Location = New System.Drawing.Point(31, 116)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(809, 343)
        Me.Panel7.TabIndex = 0
        '
        'Button7
        '
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.Location = New System.Drawing.Point(299, 96)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(182, 114)
        Me.Button7.TabIndex = 1
        Me.Button7.Text = "S&tart Game"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel1.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel1.Location = New System.Drawing.Point(84, 1)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(61, 13)
        Me.LinkLabel1.TabIndex = 6
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "gamehouse"
        Me.LinkLabel1.VisitedLinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.Transparent
        Me.Panel8.Controls.Add(Me.Panel9)
        Me.Panel8.Controls.Add(Me.Button8)
        Me.Panel8.Controls.Add(Me.Button9)
        Me.Panel8.Controls.Add(Me.PictureBox1)
        Me.Panel8.Controls.Add(Me.PictureBox2)
        Me.Panel8.Controls.Add(Me.PictureBox3)
        Me.Panel8.Controls.Add(Me.PictureBox4)
        Me.Panel8.Controls.Add(Me.PictureBox5)
        Me.Panel8.Controls.Add(Me.Label9)
        Me.Panel8.Controls.Add(Me.PictureBox6)
        Me.Panel8.Controls.Add(Me.PictureBox7)
        Me.Panel8.Controls.Add(Me.PictureBox8)
        Me.Panel8.Controls.Add(Me.PictureBox9)
        Me.Panel8.Controls.Add(Me.PictureBox10)
        Me.Panel8.Controls.Add(Me.Label10)
        Me.Panel8.Controls.Add(Me.Button10)
        Me.Panel8.Location = New System.Drawing.Point(31, 119)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(809, 340)
        Me.Panel8.TabIndex = 2
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.Label4)
        Me.Panel9.Controls.Add(Me.Label8)
        Me.Panel9.Location = New System.Drawing.Point(12, 247)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(784, 31)
        Me.Panel9.TabIndex = 40
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(156, 0)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(46, 13)
        Me.Label4.TabIndex = 37
        Me.Label4.Text = "Value: 0"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(566, 0)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(74, 13)
        Me.Label8.TabIndex = 30
        Me.Label8.Text = "Value: Hidden"
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(721, 15)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(75, 45)
        Me.Button8.TabIndex = 39
        Me.Button8.Text = "&Restart"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(95, 15)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(75, 45)
        Me.Button9.TabIndex = 38
        Me.Button9.Text = "&Hold"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(304, 118)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(69, 109)
        Me.PictureBox1.TabIndex = 36
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Location = New System.Drawing.Point(231, 118)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(69, 109)
        Me.PictureBox2.TabIndex = 35
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox3.Location = New System.Drawing.Point(158, 118)
        Me.PictureBox3.Margin = New System.Windows.Forms.Padding(2)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(69, 109)
        Me.PictureBox3.TabIndex = 34
        Me.PictureBox3.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox4.Location = New System.Drawing.Point(85, 118)
        Me.PictureBox4.Margin = New System.Windows.Forms.Padding(2)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(69, 109)
        Me.PictureBox4.TabIndex = 33
        Me.PictureBox4.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox5.Location = New System.Drawing.Point(12, 118)
        Me.PictureBox5.Margin = New System.Windows.Forms.Padding(2)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(69, 109)
        Me.PictureBox5.TabIndex = 32
        Me.PictureBox5.TabStop = False
        '
        'Label9
        '
        Me.Label9.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(170, 93)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(44, 24)
        Me.Label9.TabIndex = 31
        Me.Label9.Text = "You"
        '
        'PictureBox6
        '
        Me.PictureBox6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox6.Location = New System.Drawing.Point(727, 118)
        Me.PictureBox6.Margin = New System.Windows.Forms.Padding(2)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(69, 109)
        Me.PictureBox6.TabIndex = 29
        Me.PictureBox6.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox7.Location = New System.Drawing.Point(654, 118)
        Me.PictureBox7.Margin = New System.Windows.Forms.Padding(2)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(69, 109)
        Me.PictureBox7.TabIndex = 27
        Me.PictureBox7.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox8.Location = New System.Drawing.Point(581, 118)
        Me.PictureBox8.Margin = New System.Windows.Forms.Padding(2)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(69, 109)
        Me.PictureBox8.TabIndex = 26
        Me.PictureBox8.TabStop = False
        '
        'PictureBox9
        '
        Me.PictureBox9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox9.Location = New System.Drawing.Point(508, 118)
        Me.PictureBox9.Margin = New System.Windows.Forms.Padding(2)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(69, 109)
        Me.PictureBox9.TabIndex = 25
        Me.PictureBox9.TabStop = False
        '
        'PictureBox10
        '
        Me.PictureBox10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox10.Location = New System.Drawing.Point(435, 118)
        Me.PictureBox10.Margin = New System.Windows.Forms.Padding(2)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(69, 109)
        Me.PictureBox10.TabIndex = 23
        Me.PictureBox10.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(568, 92)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(93, 24)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Computer"
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(12, 15)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(75, 45)
        Me.Button10.TabIndex = 3
        Me.Button10.Text = "&Deal"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(209, Byte), Integer))
        Me.BackgroundImage = My.Resources.Resources.bedge_grunge
        Me.ClientSize = New System.Drawing.Size(890, 522)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "Form1"
        Me.Text = "BackJack"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.Card5Table1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Card4Table1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Card3Table1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Card2Table1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Card1Table1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Card5Table2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Card4Table2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Card3Table2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Card2Table2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Card1Table2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Table1List As System.Windows.Forms.ImageList
    Friend WithEvents Table2List As System.Windows.Forms.ImageList
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Player2 As System.Windows.Forms.Label
    Friend WithEvents Card5Table2 As System.Windows.Forms.PictureBox
    Friend WithEvents Card4Table2 As System.Windows.Forms.PictureBox
    Friend WithEvents Card3Table2 As System.Windows.Forms.PictureBox
    Friend WithEvents Card2Table2 As System.Windows.Forms.PictureBox
    Friend WithEvents Card1Table2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Player1 As System.Windows.Forms.Label
    Friend WithEvents Card5Table1 As System.Windows.Forms.PictureBox
    Friend WithEvents Card4Table1 As System.Windows.Forms.PictureBox
    Friend WithEvents Card3Table1 As System.Windows.Forms.PictureBox
    Friend WithEvents Card2Table1 As System.Windows.Forms.PictureBox
    Friend WithEvents Card1Table1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label

End Class
