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
        Me.cmd7 = New System.Windows.Forms.Button()
        Me.cmd6 = New System.Windows.Forms.Button()
        Me.cmd5 = New System.Windows.Forms.Button()
        Me.cmd3 = New System.Windows.Forms.Button()
        Me.cmd4 = New System.Windows.Forms.Button()
        Me.cmd1 = New System.Windows.Forms.Button()
        Me.cmd2 = New System.Windows.Forms.Button()
        Me.cmd23 = New System.Windows.Forms.Button()
        Me.cmd22 = New System.Windows.Forms.Button()
        Me.cmd25 = New System.Windows.Forms.Button()
        Me.cmd24 = New System.Windows.Forms.Button()
        Me.cmd26 = New System.Windows.Forms.Button()
        Me.cmd27 = New System.Windows.Forms.Button()
        Me.cmd28 = New System.Windows.Forms.Button()
        Me.cmd30 = New System.Windows.Forms.Button()
        Me.cmd29 = New System.Windows.Forms.Button()
        Me.cmd32 = New System.Windows.Forms.Button()
        Me.cmd31 = New System.Windows.Forms.Button()
        Me.cmd33 = New System.Windows.Forms.Button()
        Me.cmd34 = New System.Windows.Forms.Button()
        Me.cmd35 = New System.Windows.Forms.Button()
        Me.cmd16 = New System.Windows.Forms.Button()
        Me.cmd15 = New System.Windows.Forms.Button()
        Me.cmd18 = New System.Windows.Forms.Button()
        Me.cmd17 = New System.Windows.Forms.Button()
        Me.cmd19 = New System.Windows.Forms.Button()
        Me.cmd20 = New System.Windows.Forms.Button()
        Me.cmd21 = New System.Windows.Forms.Button()
        Me.cmd9 = New System.Windows.Forms.Button()
        Me.cmd8 = New System.Windows.Forms.Button()
        Me.cmd11 = New System.Windows.Forms.Button()
        Me.cmd10 = New System.Windows.Forms.Button()
        Me.cmd12 = New System.Windows.Forms.Button()
        Me.cmd13 = New System.Windows.Forms.Button()
        Me.cmd14 = New System.Windows.Forms.Button()
        Me.cmd36 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.txtd = New System.Windows.Forms.TextBox()
        Me.txthd = New System.Windows.Forms.TextBox()
        Me.cmdmminus = New System.Windows.Forms.Button()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmdplus = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Alot = New System.Windows.Forms.TextBox()
        Me.Talit = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.SunRise = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.SunSet = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Hatzot = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Shmaa = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Dusk = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cmbCity = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lblMonth = New System.Windows.Forms.Label()
        Me.lblYear = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'cmd7
        '
        Me.cmd7.Location = New System.Drawing.Point(237, 86)
        Me.cmd7.Name = "cmd7"
        Me.cmd7.Size = New System.Drawing.Size(30, 23)
        Me.cmd7.TabIndex = 0
        Me.cmd7.UseVisualStyleBackColor = True
        '
        'cmd6
        '
        Me.cmd6.Location = New System.Drawing.Point(273, 86)
        Me.cmd6.Name = "cmd6"
        Me.cmd6.Size = New System.Drawing.Size(30, 23)
        Me.cmd6.TabIndex = 1
        Me.cmd6.UseVisualStyleBackColor = True
        '
        'cmd5
        '
        Me.cmd5.Location = New System.Drawing.Point(309, 86)
        Me.cmd5.Name = "cmd5"
        Me.cmd5.Size = New System.Drawing.Size(30, 23)
        Me.cmd5.TabIndex = 2
        Me.cmd5.UseVisualStyleBackColor = True
        '
        'cmd3
        '
        Me.cmd3.Location = New System.Drawing.Point(381, 86)
        Me.cmd3.Name = "cmd3"
        Me.cmd3.Size = New System.Drawing.Size(30, 23)
        Me.cmd3.TabIndex = 3
        Me.cmd3.UseVisualStyleBackColor = True
        '
        'cmd4
        '
        Me.cmd4.Location = New System.Drawing.Point(345, 86)
        Me.cmd4.Name = "cmd4"
        Me.cmd4.Size = New System.Drawing.Size(30, 23)
        Me.cmd4.TabIndex = 4
        Me.cmd4.UseVisualStyleBackColor = True
        '
        'cmd1
        '
        Me.cmd1.Location = New System.Drawing.Point(453, 86)
        Me.cmd1.Name = "cmd1"
        Me.cmd1.Size = New System.Drawing.Size(30, 23)
        Me.cmd1.TabIndex = 5
        Me.cmd1.UseVisualStyleBackColor = True
        '
        'cmd2
        '
        Me.cmd2.Location = New System.Drawing.Point(417, 86)
        Me.cmd2.Name = "cmd2"
        Me.cmd2.Size = New System.Drawing.Size(30, 23)
        Me.cmd2.TabIndex = 6
        Me.cmd2.UseVisualStyleBackColor = True
        '
        'cmd23
        '
        Me.cmd23.Location = New System.Drawing.Point(417, 171)
        Me.cmd23.Name = "cmd23"
        Me.cmd23.Size = New System.Drawing.Size(30, 23)
        Me.cmd23.TabIndex = 13
        Me.cmd23.UseVisualStyleBackColor = True
        '
        'cmd22
        '
        Me.cmd22.Location = New System.Drawing.Point(453, 171)
        Me.cmd22.Name = "cmd22"
        Me.cmd22.Size = New System.Drawing.Size(30, 23)
        Me.cmd22.TabIndex = 12
        Me.cmd22.UseVisualStyleBackColor = True
        '
        'cmd25
        '
        Me.cmd25.Location = New System.Drawing.Point(345, 171)
        Me.cmd25.Name = "cmd25"
        Me.cmd25.Size = New System.Drawing.Size(30, 23)
        Me.cmd25.TabIndex = 11
        Me.cmd25.UseVisualStyleBackColor = True
        '
        'cmd24
        '
        Me.cmd24.Location = New System.Drawing.Point(381, 171)
        Me.cmd24.Name = "cmd24"
        Me.cmd24.Size = New System.Drawing.Size(30, 23)
        Me.cmd24.TabIndex = 10
        Me.cmd24.UseVisualStyleBackColor = True
        '
        'cmd26
        '
        Me.cmd26.Location = New System.Drawing.Point(309, 171)
        Me.cmd26.Name = "cmd26"
        Me.cmd26.Size = New System.Drawing.Size(30, 23)
        Me.cmd26.TabIndex = 9
        Me.cmd26.UseVisualStyleBackColor = True
        '
        'cmd27
        '
        Me.cmd27.Location = New System.Drawing.Point(273, 171)
        Me.cmd27.Name = "cmd27"
        Me.cmd27.Size = New System.Drawing.Size(30, 23)
        Me.cmd27.TabIndex = 8
        Me.cmd27.UseVisualStyleBackColor = True
        '
        'cmd28
        '
        Me.cmd28.Location = New System.Drawing.Point(237, 171)
        Me.cmd28.Name = "cmd28"
        Me.cmd28.Size = New System.Drawing.Size(30, 23)
        Me.cmd28.TabIndex = 7
        Me.cmd28.UseVisualStyleBackColor = True
        '
        'cmd30
        '
        Me.cmd30.Location = New System.Drawing.Point(417, 200)
        Me.cmd30.Name = "cmd30"
        Me.cmd30.Size = New System.Drawing.Size(30, 23)
        Me.cmd30.TabIndex = 20
        Me.cmd30.UseVisualStyleBackColor = True
        '
        'cmd29
        '
        Me.cmd29.Location = New System.Drawing.Point(453, 200)
        Me.cmd29.Name = "cmd29"
        Me.cmd29.Size = New System.Drawing.Size(30, 23)
        Me.cmd29.TabIndex = 19
        Me.cmd29.UseVisualStyleBackColor = True
        '
        'cmd32
        '
        Me.cmd32.Location = New System.Drawing.Point(345, 200)
        Me.cmd32.Name = "cmd32"
        Me.cmd32.Size = New System.Drawing.Size(30, 23)
        Me.cmd32.TabIndex = 18
        Me.cmd32.UseVisualStyleBackColor = True
        '
        'cmd31
        '
        Me.cmd31.Location = New System.Drawing.Point(381, 200)
        Me.cmd31.Name = "cmd31"
        Me.cmd31.Size = New System.Drawing.Size(30, 23)
        Me.cmd31.TabIndex = 17
        Me.cmd31.UseVisualStyleBackColor = True
        '
        'cmd33
        '
        Me.cmd33.Location = New System.Drawing.Point(309, 200)
        Me.cmd33.Name = "cmd33"
        Me.cmd33.Size = New System.Drawing.Size(30, 23)
        Me.cmd33.TabIndex = 16
        Me.cmd33.UseVisualStyleBackColor = True
        '
        'cmd34
        '
        Me.cmd34.Location = New System.Drawing.Point(273, 200)
        Me.cmd34.Name = "cmd34"
        Me.cmd34.Size = New System.Drawing.Size(30, 23)
        Me.cmd34.TabIndex = 15
        Me.cmd34.UseVisualStyleBackColor = True
        '
        'cmd35
        '
        Me.cmd35.Location = New System.Drawing.Point(237, 200)
        Me.cmd35.Name = "cmd35"
        Me.cmd35.Size = New System.Drawing.Size(30, 23)
        Me.cmd35.TabIndex = 14
        Me.cmd35.UseVisualStyleBackColor = True
        '
        'cmd16
        '
        Me.cmd16.Location = New System.Drawing.Point(417, 144)
        Me.cmd16.Name = "cmd16"
        Me.cmd16.Size = New System.Drawing.Size(30, 23)
        Me.cmd16.TabIndex = 27
        Me.cmd16.UseVisualStyleBackColor = True
        '
        'cmd15
        '
        Me.cmd15.Location = New System.Drawing.Point(453, 144)
        Me.cmd15.Name = "cmd15"
        Me.cmd15.Size = New System.Drawing.Size(30, 23)
        Me.cmd15.TabIndex = 26
        Me.cmd15.UseVisualStyleBackColor = True
        '
        'cmd18
        '
        Me.cmd18.Location = New System.Drawing.Point(345, 144)
        Me.cmd18.Name = "cmd18"
        Me.cmd18.Size = New System.Drawing.Size(30, 23)
        Me.cmd18.TabIndex = 25
        Me.cmd18.UseVisualStyleBackColor = True
        '
        'cmd17
        '
        Me.cmd17.Location = New System.Drawing.Point(381, 144)
        Me.cmd17.Name = "cmd17"
        Me.cmd17.Size = New System.Drawing.Size(30, 23)
        Me.cmd17.TabIndex = 24
        Me.cmd17.UseVisualStyleBackColor = True
        '
        'cmd19
        '
        Me.cmd19.Location = New System.Drawing.Point(309, 144)
        Me.cmd19.Name = "cmd19"
        Me.cmd19.Size = New System.Drawing.Size(30, 23)
        Me.cmd19.TabIndex = 23
        Me.cmd19.UseVisualStyleBackColor = True
        '
        'cmd20
        '
        Me.cmd20.Location = New System.Drawing.Point(273, 144)
        Me.cmd20.Name = "cmd20"
        Me.cmd20.Size = New System.Drawing.Size(30, 23)
        Me.cmd20.TabIndex = 22
        Me.cmd20.UseVisualStyleBackColor = True
        '
        'cmd21
        '
        Me.cmd21.Location = New System.Drawing.Point(237, 144)
        Me.cmd21.Name = "cmd21"
        Me.cmd21.Size = New System.Drawing.Size(30, 23)
        Me.cmd21.TabIndex = 21
        Me.cmd21.UseVisualStyleBackColor = True
        '
        'cmd9
        '
        Me.cmd9.Location = New System.Drawing.Point(417, 115)
        Me.cmd9.Name = "cmd9"
        Me.cmd9.Size = New System.Drawing.Size(30, 23)
        Me.cmd9.TabIndex = 34
        Me.cmd9.UseVisualStyleBackColor = True
        '
        'cmd8
        '
        Me.cmd8.Location = New System.Drawing.Point(453, 115)
        Me.cmd8.Name = "cmd8"
        Me.cmd8.Size = New System.Drawing.Size(30, 23)
        Me.cmd8.TabIndex = 33
        Me.cmd8.UseVisualStyleBackColor = True
        '
        'cmd11
        '
        Me.cmd11.Location = New System.Drawing.Point(345, 115)
        Me.cmd11.Name = "cmd11"
        Me.cmd11.Size = New System.Drawing.Size(30, 23)
        Me.cmd11.TabIndex = 32
        Me.cmd11.UseVisualStyleBackColor = True
        '
        'cmd10
        '
        Me.cmd10.Location = New System.Drawing.Point(381, 115)
        Me.cmd10.Name = "cmd10"
        Me.cmd10.Size = New System.Drawing.Size(30, 23)
        Me.cmd10.TabIndex = 31
        Me.cmd10.UseVisualStyleBackColor = True
        '
        'cmd12
        '
        Me.cmd12.Location = New System.Drawing.Point(309, 115)
        Me.cmd12.Name = "cmd12"
        Me.cmd12.Size = New System.Drawing.Size(30, 23)
        Me.cmd12.TabIndex = 30
        Me.cmd12.UseVisualStyleBackColor = True
        '
        'cmd13
        '
        Me.cmd13.Location = New System.Drawing.Point(273, 115)
        Me.cmd13.Name = "cmd13"
        Me.cmd13.Size = New System.Drawing.Size(30, 23)
        Me.cmd13.TabIndex = 29
        Me.cmd13.UseVisualStyleBackColor = True
        '
        'cmd14
        '
        Me.cmd14.Location = New System.Drawing.Point(237, 115)
        Me.cmd14.Name = "cmd14"
        Me.cmd14.Size = New System.Drawing.Size(30, 23)
        Me.cmd14.TabIndex = 28
        Me.cmd14.UseVisualStyleBackColor = True
        '
        'cmd36
        '
        Me.cmd36.Location = New System.Drawing.Point(453, 229)
        Me.cmd36.Name = "cmd36"
        Me.cmd36.Size = New System.Drawing.Size(30, 23)
        Me.cmd36.TabIndex = 35
        Me.cmd36.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(237, 229)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(210, 23)
        Me.Button1.TabIndex = 36
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'txtd
        '
        Me.txtd.Location = New System.Drawing.Point(387, 45)
        Me.txtd.Name = "txtd"
        Me.txtd.Size = New System.Drawing.Size(96, 20)
        Me.txtd.TabIndex = 37
        Me.txtd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txthd
        '
        Me.txthd.Location = New System.Drawing.Point(237, 45)
        Me.txthd.Name = "txthd"
        Me.txthd.Size = New System.Drawing.Size(102, 20)
        Me.txthd.TabIndex = 38
        Me.txthd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdmminus
        '
        Me.cmdmminus.ContextMenuStrip = Me.ContextMenuStrip1
        Me.cmdmminus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdmminus.Location = New System.Drawing.Point(417, 16)
        Me.cmdmminus.Name = "cmdmminus"
        Me.cmdmminus.Size = New System.Drawing.Size(30, 23)
        Me.cmdmminus.TabIndex = 39
        Me.cmdmminus.Text = ">>"
        Me.cmdmminus.UseVisualStyleBackColor = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ContextMenuStrip1.ShowImageMargin = False
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(36, 4)
        '
        'cmdplus
        '
        Me.cmdplus.ContextMenuStrip = Me.ContextMenuStrip1
        Me.cmdplus.Location = New System.Drawing.Point(273, 16)
        Me.cmdplus.Name = "cmdplus"
        Me.cmdplus.Size = New System.Drawing.Size(30, 23)
        Me.cmdplus.TabIndex = 40
        Me.cmdplus.Text = "<<"
        Me.cmdplus.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.ContextMenuStrip = Me.ContextMenuStrip2
        Me.Button2.Location = New System.Drawing.Point(453, 16)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(30, 23)
        Me.Button2.TabIndex = 41
        Me.Button2.Text = ">"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Table
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ContextMenuStrip2.ShowImageMargin = False
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(36, 4)
        '
        'Button3
        '
        Me.Button3.ContextMenuStrip = Me.ContextMenuStrip2
        Me.Button3.Location = New System.Drawing.Point(237, 16)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(30, 23)
        Me.Button3.TabIndex = 42
        Me.Button3.Text = "<"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label1.Location = New System.Drawing.Point(451, 70)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(27, 9)
        Me.Label1.TabIndex = 43
        Me.Label1.Text = "זונטאג"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label2.Location = New System.Drawing.Point(416, 70)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(31, 9)
        Me.Label2.TabIndex = 44
        Me.Label2.Text = "מאנטאג"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label3.Location = New System.Drawing.Point(381, 70)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(33, 9)
        Me.Label3.TabIndex = 45
        Me.Label3.Text = "דינסטאג"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label4.Location = New System.Drawing.Point(347, 70)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(33, 9)
        Me.Label4.TabIndex = 46
        Me.Label4.Text = "מיטוואך"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label5.Location = New System.Drawing.Point(302, 70)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(44, 9)
        Me.Label5.TabIndex = 47
        Me.Label5.Text = "דארנעשטאג"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label6.Location = New System.Drawing.Point(271, 70)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(32, 9)
        Me.Label6.TabIndex = 48
        Me.Label6.Text = "פרייטאג"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label7.Location = New System.Drawing.Point(241, 70)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(22, 9)
        Me.Label7.TabIndex = 49
        Me.Label7.Text = "שב""ק"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(183, 72)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(33, 13)
        Me.Label8.TabIndex = 50
        Me.Label8.Text = "עלות"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Alot
        '
        Me.Alot.Location = New System.Drawing.Point(33, 65)
        Me.Alot.Name = "Alot"
        Me.Alot.Size = New System.Drawing.Size(100, 20)
        Me.Alot.TabIndex = 51
        '
        'Talit
        '
        Me.Talit.Location = New System.Drawing.Point(33, 91)
        Me.Talit.Name = "Talit"
        Me.Talit.Size = New System.Drawing.Size(100, 20)
        Me.Talit.TabIndex = 53
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(154, 98)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(62, 13)
        Me.Label9.TabIndex = 52
        Me.Label9.Text = "הנחת טלית"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SunRise
        '
        Me.SunRise.Location = New System.Drawing.Point(33, 117)
        Me.SunRise.Name = "SunRise"
        Me.SunRise.Size = New System.Drawing.Size(100, 20)
        Me.SunRise.TabIndex = 55
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(179, 124)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(37, 13)
        Me.Label10.TabIndex = 54
        Me.Label10.Text = "זריחה"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'SunSet
        '
        Me.SunSet.Location = New System.Drawing.Point(33, 196)
        Me.SunSet.Name = "SunSet"
        Me.SunSet.Size = New System.Drawing.Size(100, 20)
        Me.SunSet.TabIndex = 61
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(174, 203)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(42, 13)
        Me.Label11.TabIndex = 60
        Me.Label11.Text = "שקיעה"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Hatzot
        '
        Me.Hatzot.Location = New System.Drawing.Point(33, 170)
        Me.Hatzot.Name = "Hatzot"
        Me.Hatzot.Size = New System.Drawing.Size(100, 20)
        Me.Hatzot.TabIndex = 59
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(156, 177)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(60, 13)
        Me.Label12.TabIndex = 58
        Me.Label12.Text = "חצות היום"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Shmaa
        '
        Me.Shmaa.Location = New System.Drawing.Point(33, 144)
        Me.Shmaa.Name = "Shmaa"
        Me.Shmaa.Size = New System.Drawing.Size(100, 20)
        Me.Shmaa.TabIndex = 57
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(146, 151)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(70, 13)
        Me.Label13.TabIndex = 56
        Me.Label13.Text = "סוף זמן ק""ש"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Dusk
        '
        Me.Dusk.Location = New System.Drawing.Point(33, 222)
        Me.Dusk.Name = "Dusk"
        Me.Dusk.Size = New System.Drawing.Size(100, 20)
        Me.Dusk.TabIndex = 63
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(139, 229)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(77, 13)
        Me.Label14.TabIndex = 62
        Me.Label14.Text = "צאת הכוכבים"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbCity
        '
        Me.cmbCity.FormattingEnabled = True
        Me.cmbCity.Items.AddRange(New Object() {"קרית יואל", "וויליאמסבורג"})
        Me.cmbCity.Location = New System.Drawing.Point(73, 38)
        Me.cmbCity.Name = "cmbCity"
        Me.cmbCity.Size = New System.Drawing.Size(121, 21)
        Me.cmbCity.TabIndex = 64
        Me.cmbCity.Text = "קרית יואל"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(89, 16)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(90, 13)
        Me.Label15.TabIndex = 65
        Me.Label15.Text = "זמנים פון שטאט"
        '
        'lblMonth
        '
        Me.lblMonth.AutoSize = True
        Me.lblMonth.ContextMenuStrip = Me.ContextMenuStrip1
        Me.lblMonth.Location = New System.Drawing.Point(364, 21)
        Me.lblMonth.Name = "lblMonth"
        Me.lblMonth.Size = New System.Drawing.Size(47, 13)
        Me.lblMonth.TabIndex = 66
        Me.lblMonth.Text = "lblMonth"
        Me.lblMonth.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblYear
        '
        Me.lblYear.AutoSize = True
        Me.lblYear.ContextMenuStrip = Me.ContextMenuStrip2
        Me.lblYear.Location = New System.Drawing.Point(309, 21)
        Me.lblYear.Name = "lblYear"
        Me.lblYear.Size = New System.Drawing.Size(39, 13)
        Me.lblYear.TabIndex = 67
        Me.lblYear.Text = "lblYear"
        Me.lblYear.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(495, 264)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.cmd7)
        Me.Controls.Add(Me.cmbCity)
        Me.Controls.Add(Me.Dusk)
        Me.Controls.Add(Me.lblMonth)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.lblYear)
        Me.Controls.Add(Me.SunSet)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Hatzot)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Shmaa)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.SunRise)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Talit)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Alot)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.cmdplus)
        Me.Controls.Add(Me.cmdmminus)
        Me.Controls.Add(Me.txthd)
        Me.Controls.Add(Me.txtd)
        Me.Controls.Add(Me.cmd6)
        Me.Controls.Add(Me.cmd36)
        Me.Controls.Add(Me.cmd9)
        Me.Controls.Add(Me.cmd8)
        Me.Controls.Add(Me.cmd11)
        Me.Controls.Add(Me.cmd10)
        Me.Controls.Add(Me.cmd12)
        Me.Controls.Add(Me.cmd13)
        Me.Controls.Add(Me.cmd14)
        Me.Controls.Add(Me.cmd16)
        Me.Controls.Add(Me.cmd15)
        Me.Controls.Add(Me.cmd18)
        Me.Controls.Add(Me.cmd17)
        Me.Controls.Add(Me.cmd19)
        Me.Controls.Add(Me.cmd20)
        Me.Controls.Add(Me.cmd21)
        Me.Controls.Add(Me.cmd30)
        Me.Controls.Add(Me.cmd29)
        Me.Controls.Add(Me.cmd32)
        Me.Controls.Add(Me.cmd31)
        Me.Controls.Add(Me.cmd33)
        Me.Controls.Add(Me.cmd34)
        Me.Controls.Add(Me.cmd35)
        Me.Controls.Add(Me.cmd23)
        Me.Controls.Add(Me.cmd22)
        Me.Controls.Add(Me.cmd25)
        Me.Controls.Add(Me.cmd24)
        Me.Controls.Add(Me.cmd26)
        Me.Controls.Add(Me.cmd27)
        Me.Controls.Add(Me.cmd28)
        Me.Controls.Add(Me.cmd2)
        Me.Controls.Add(Me.cmd1)
        Me.Controls.Add(Me.cmd4)
        Me.Controls.Add(Me.cmd3)
        Me.Controls.Add(Me.cmd5)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.Text = "Hebrew Luach"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmd7 As System.Windows.Forms.Button
    Friend WithEvents cmd6 As System.Windows.Forms.Button
    Friend WithEvents cmd5 As System.Windows.Forms.Button
    Friend WithEvents cmd3 As System.Windows.Forms.Button
    Friend WithEvents cmd4 As System.Windows.Forms.Button
    Friend WithEvents cmd1 As System.Windows.Forms.Button
    Friend WithEvents cmd2 As System.Windows.Forms.Button
    Friend WithEvents cmd23 As System.Windows.Forms.Button
    Friend WithEvents cmd22 As System.Windows.Forms.Button
    Friend WithEvents cmd25 As System.Windows.Forms.Button
    Friend WithEvents cmd24 As System.Windows.Forms.Button
    Friend WithEvents cmd26 As System.Windows.Forms.Button
    Friend WithEvents cmd27 As System.Windows.Forms.Button
    Friend WithEvents cmd28 As System.Windows.Forms.Button
    Friend WithEvents cmd30 As System.Windows.Forms.Button
    Friend WithEvents cmd29 As System.Windows.Forms.Button
    Friend WithEvents cmd32 As System.Windows.Forms.Button
    Friend WithEvents cmd31 As System.Windows.Forms.Button
    Friend WithEvents cmd33 As System.Windows.Forms.Button
    Friend WithEvents cmd34 As System.Windows.Forms.Button
    Friend WithEvents cmd35 As System.Windows.Forms.Button
    Friend WithEvents cmd16 As System.Windows.Forms.Button
    Friend WithEvents cmd15 As System.Windows.Forms.Button
    Friend WithEvents cmd18 As System.Windows.Forms.Button
    Friend WithEvents cmd17 As System.Windows.Forms.Button
    Friend WithEvents cmd19 As System.Windows.Forms.Button
    Friend WithEvents cmd20 As System.Windows.Forms.Button
    Friend WithEvents cmd21 As System.Windows.Forms.Button
    Friend WithEvents cmd9 As System.Windows.Forms.Button
    Friend WithEvents cmd8 As System.Windows.Forms.Button
    Friend WithEvents cmd11 As System.Windows.Forms.Button
    Friend WithEvents cmd10 As System.Windows.Forms.Button
    Friend WithEvents cmd12 As System.Windows.Forms.Button
    Friend WithEvents cmd13 As System.Windows.Forms.Button
    Friend WithEvents cmd14 As System.Windows.Forms.Button
    Friend WithEvents cmd36 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents txtd As System.Windows.Forms.TextBox
    Friend WithEvents txthd As System.Windows.Forms.TextBox
    Friend WithEvents cmdmminus As System.Windows.Forms.Button
    Friend WithEvents cmdplus As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Alot As System.Windows.Forms.TextBox
    Friend WithEvents Talit As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents SunRise As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents SunSet As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Hatzot As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Shmaa As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Dusk As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cmbCity As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lblMonth As System.Windows.Forms.Label
    Friend WithEvents lblYear As System.Windows.Forms.Label

End Class
