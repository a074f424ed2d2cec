<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDelLog
    Inherits System.Windows.Forms.Form

    'Form はコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDelLog))
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmdFolderBrowser = New System.Windows.Forms.Button()
        Me.ddlUnit = New System.Windows.Forms.ComboBox()
        Me.txtValue = New System.Windows.Forms.TextBox()
        Me.txtWild = New System.Windows.Forms.TextBox()
        Me.VScrollBar1 = New System.Windows.Forms.VScrollBar()
        Me.lblPath00 = New System.Windows.Forms.Label()
        Me.lblValue00 = New System.Windows.Forms.Label()
        Me.lblWild00 = New System.Windows.Forms.Label()
        Me.lblWild01 = New System.Windows.Forms.Label()
        Me.lblValue01 = New System.Windows.Forms.Label()
        Me.lblPath01 = New System.Windows.Forms.Label()
        Me.lblWild02 = New System.Windows.Forms.Label()
        Me.lblValue02 = New System.Windows.Forms.Label()
        Me.lblPath02 = New System.Windows.Forms.Label()
        Me.lblWild03 = New System.Windows.Forms.Label()
        Me.lblValue03 = New System.Windows.Forms.Label()
        Me.lblPath03 = New System.Windows.Forms.Label()
        Me.lblWild04 = New System.Windows.Forms.Label()
        Me.lblValue04 = New System.Windows.Forms.Label()
        Me.lblPath04 = New System.Windows.Forms.Label()
        Me.lblWild05 = New System.Windows.Forms.Label()
        Me.lblValue05 = New System.Windows.Forms.Label()
        Me.lblPath05 = New System.Windows.Forms.Label()
        Me.lblWild06 = New System.Windows.Forms.Label()
        Me.lblValue06 = New System.Windows.Forms.Label()
        Me.lblPath06 = New System.Windows.Forms.Label()
        Me.lblWild07 = New System.Windows.Forms.Label()
        Me.lblValue07 = New System.Windows.Forms.Label()
        Me.lblPath07 = New System.Windows.Forms.Label()
        Me.lblWild08 = New System.Windows.Forms.Label()
        Me.lblValue08 = New System.Windows.Forms.Label()
        Me.lblPath08 = New System.Windows.Forms.Label()
        Me.lblWild09 = New System.Windows.Forms.Label()
        Me.lblValue09 = New System.Windows.Forms.Label()
        Me.lblPath09 = New System.Windows.Forms.Label()
        Me.lblWild10 = New System.Windows.Forms.Label()
        Me.lblValue10 = New System.Windows.Forms.Label()
        Me.lblPath10 = New System.Windows.Forms.Label()
        Me.lblWild11 = New System.Windows.Forms.Label()
        Me.lblValue11 = New System.Windows.Forms.Label()
        Me.lblPath11 = New System.Windows.Forms.Label()
        Me.lblWild12 = New System.Windows.Forms.Label()
        Me.lblValue12 = New System.Windows.Forms.Label()
        Me.lblPath12 = New System.Windows.Forms.Label()
        Me.lblWild13 = New System.Windows.Forms.Label()
        Me.lblValue13 = New System.Windows.Forms.Label()
        Me.lblPath13 = New System.Windows.Forms.Label()
        Me.lblWild14 = New System.Windows.Forms.Label()
        Me.lblValue14 = New System.Windows.Forms.Label()
        Me.lblPath14 = New System.Windows.Forms.Label()
        Me.lblWild15 = New System.Windows.Forms.Label()
        Me.lblValue15 = New System.Windows.Forms.Label()
        Me.lblPath15 = New System.Windows.Forms.Label()
        Me.lblUnit15 = New System.Windows.Forms.Label()
        Me.lblUnit14 = New System.Windows.Forms.Label()
        Me.lblUnit13 = New System.Windows.Forms.Label()
        Me.lblUnit12 = New System.Windows.Forms.Label()
        Me.lblUnit11 = New System.Windows.Forms.Label()
        Me.lblUnit10 = New System.Windows.Forms.Label()
        Me.lblUnit09 = New System.Windows.Forms.Label()
        Me.lblUnit08 = New System.Windows.Forms.Label()
        Me.lblUnit07 = New System.Windows.Forms.Label()
        Me.lblUnit06 = New System.Windows.Forms.Label()
        Me.lblUnit05 = New System.Windows.Forms.Label()
        Me.lblUnit04 = New System.Windows.Forms.Label()
        Me.lblUnit03 = New System.Windows.Forms.Label()
        Me.lblUnit02 = New System.Windows.Forms.Label()
        Me.lblUnit01 = New System.Windows.Forms.Label()
        Me.lblUnit00 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ファイルFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.登録EToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.終了QToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.編集EToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.追加AToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.削除DToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ヘルプHToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.目次CToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.バージョン情報AToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.txtAddWild = New System.Windows.Forms.TextBox()
        Me.txtAddValue = New System.Windows.Forms.TextBox()
        Me.ddlAddUnit = New System.Windows.Forms.ComboBox()
        Me.cmdAddFolderBrowser = New System.Windows.Forms.Button()
        Me.lblAddPath = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'FolderBrowserDialog1
        '
        Me.FolderBrowserDialog1.SelectedPath = "C:\"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(208, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "監視フォルダ"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(5, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 12)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "対象期間"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(98, 30)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(84, 12)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "ファイルパターン"
        '
        'cmdFolderBrowser
        '
        Me.cmdFolderBrowser.Location = New System.Drawing.Point(182, 366)
        Me.cmdFolderBrowser.Name = "cmdFolderBrowser"
        Me.cmdFolderBrowser.Size = New System.Drawing.Size(23, 20)
        Me.cmdFolderBrowser.TabIndex = 3
        Me.cmdFolderBrowser.Text = "..."
        Me.cmdFolderBrowser.UseVisualStyleBackColor = True
        '
        'ddlUnit
        '
        Me.ddlUnit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ddlUnit.FormattingEnabled = True
        Me.ddlUnit.Items.AddRange(New Object() {"分", "時間", "日", "週", "月", "年"})
        Me.ddlUnit.Location = New System.Drawing.Point(41, 366)
        Me.ddlUnit.Name = "ddlUnit"
        Me.ddlUnit.Size = New System.Drawing.Size(52, 20)
        Me.ddlUnit.TabIndex = 4
        '
        'txtValue
        '
        Me.txtValue.Location = New System.Drawing.Point(11, 366)
        Me.txtValue.Name = "txtValue"
        Me.txtValue.Size = New System.Drawing.Size(27, 19)
        Me.txtValue.TabIndex = 5
        Me.txtValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtWild
        '
        Me.txtWild.Location = New System.Drawing.Point(97, 366)
        Me.txtWild.Name = "txtWild"
        Me.txtWild.Size = New System.Drawing.Size(84, 19)
        Me.txtWild.TabIndex = 6
        '
        'VScrollBar1
        '
        Me.VScrollBar1.LargeChange = 14
        Me.VScrollBar1.Location = New System.Drawing.Point(239, 428)
        Me.VScrollBar1.Name = "VScrollBar1"
        Me.VScrollBar1.Size = New System.Drawing.Size(18, 256)
        Me.VScrollBar1.TabIndex = 8
        Me.VScrollBar1.Visible = False
        '
        'lblPath00
        '
        Me.lblPath00.BackColor = System.Drawing.SystemColors.Control
        Me.lblPath00.Location = New System.Drawing.Point(208, 45)
        Me.lblPath00.Name = "lblPath00"
        Me.lblPath00.Size = New System.Drawing.Size(353, 16)
        Me.lblPath00.TabIndex = 9
        Me.lblPath00.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblValue00
        '
        Me.lblValue00.BackColor = System.Drawing.SystemColors.Control
        Me.lblValue00.Location = New System.Drawing.Point(8, 45)
        Me.lblValue00.Name = "lblValue00"
        Me.lblValue00.Size = New System.Drawing.Size(30, 16)
        Me.lblValue00.TabIndex = 10
        Me.lblValue00.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblWild00
        '
        Me.lblWild00.BackColor = System.Drawing.SystemColors.Control
        Me.lblWild00.Location = New System.Drawing.Point(98, 45)
        Me.lblWild00.Name = "lblWild00"
        Me.lblWild00.Size = New System.Drawing.Size(87, 16)
        Me.lblWild00.TabIndex = 11
        Me.lblWild00.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblWild01
        '
        Me.lblWild01.BackColor = System.Drawing.SystemColors.Control
        Me.lblWild01.Location = New System.Drawing.Point(98, 61)
        Me.lblWild01.Name = "lblWild01"
        Me.lblWild01.Size = New System.Drawing.Size(87, 16)
        Me.lblWild01.TabIndex = 14
        Me.lblWild01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblValue01
        '
        Me.lblValue01.BackColor = System.Drawing.SystemColors.Control
        Me.lblValue01.Location = New System.Drawing.Point(8, 61)
        Me.lblValue01.Name = "lblValue01"
        Me.lblValue01.Size = New System.Drawing.Size(30, 16)
        Me.lblValue01.TabIndex = 13
        Me.lblValue01.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPath01
        '
        Me.lblPath01.BackColor = System.Drawing.SystemColors.Control
        Me.lblPath01.Location = New System.Drawing.Point(208, 61)
        Me.lblPath01.Name = "lblPath01"
        Me.lblPath01.Size = New System.Drawing.Size(353, 16)
        Me.lblPath01.TabIndex = 12
        Me.lblPath01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblWild02
        '
        Me.lblWild02.BackColor = System.Drawing.SystemColors.Control
        Me.lblWild02.Location = New System.Drawing.Point(98, 77)
        Me.lblWild02.Name = "lblWild02"
        Me.lblWild02.Size = New System.Drawing.Size(87, 16)
        Me.lblWild02.TabIndex = 17
        Me.lblWild02.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblValue02
        '
        Me.lblValue02.BackColor = System.Drawing.SystemColors.Control
        Me.lblValue02.Location = New System.Drawing.Point(8, 77)
        Me.lblValue02.Name = "lblValue02"
        Me.lblValue02.Size = New System.Drawing.Size(30, 16)
        Me.lblValue02.TabIndex = 16
        Me.lblValue02.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPath02
        '
        Me.lblPath02.BackColor = System.Drawing.SystemColors.Control
        Me.lblPath02.Location = New System.Drawing.Point(208, 77)
        Me.lblPath02.Name = "lblPath02"
        Me.lblPath02.Size = New System.Drawing.Size(353, 16)
        Me.lblPath02.TabIndex = 15
        Me.lblPath02.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblWild03
        '
        Me.lblWild03.BackColor = System.Drawing.SystemColors.Control
        Me.lblWild03.Location = New System.Drawing.Point(98, 93)
        Me.lblWild03.Name = "lblWild03"
        Me.lblWild03.Size = New System.Drawing.Size(87, 16)
        Me.lblWild03.TabIndex = 20
        Me.lblWild03.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblValue03
        '
        Me.lblValue03.BackColor = System.Drawing.SystemColors.Control
        Me.lblValue03.Location = New System.Drawing.Point(8, 93)
        Me.lblValue03.Name = "lblValue03"
        Me.lblValue03.Size = New System.Drawing.Size(30, 16)
        Me.lblValue03.TabIndex = 19
        Me.lblValue03.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPath03
        '
        Me.lblPath03.BackColor = System.Drawing.SystemColors.Control
        Me.lblPath03.Location = New System.Drawing.Point(208, 93)
        Me.lblPath03.Name = "lblPath03"
        Me.lblPath03.Size = New System.Drawing.Size(353, 16)
        Me.lblPath03.TabIndex = 18
        Me.lblPath03.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblWild04
        '
        Me.lblWild04.BackColor = System.Drawing.SystemColors.Control
        Me.lblWild04.Location = New System.Drawing.Point(98, 109)
        Me.lblWild04.Name = "lblWild04"
        Me.lblWild04.Size = New System.Drawing.Size(87, 16)
        Me.lblWild04.TabIndex = 23
        Me.lblWild04.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblValue04
        '
        Me.lblValue04.BackColor = System.Drawing.SystemColors.Control
        Me.lblValue04.Location = New System.Drawing.Point(8, 109)
        Me.lblValue04.Name = "lblValue04"
        Me.lblValue04.Size = New System.Drawing.Size(30, 16)
        Me.lblValue04.TabIndex = 22
        Me.lblValue04.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPath04
        '
        Me.lblPath04.BackColor = System.Drawing.SystemColors.Control
        Me.lblPath04.Location = New System.Drawing.Point(208, 109)
        Me.lblPath04.Name = "lblPath04"
        Me.lblPath04.Size = New System.Drawing.Size(353, 16)
        Me.lblPath04.TabIndex = 21
        Me.lblPath04.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblWild05
        '
        Me.lblWild05.BackColor = System.Drawing.SystemColors.Control
        Me.lblWild05.Location = New System.Drawing.Point(98, 125)
        Me.lblWild05.Name = "lblWild05"
        Me.lblWild05.Size = New System.Drawing.Size(87, 16)
        Me.lblWild05.TabIndex = 26
        Me.lblWild05.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblValue05
        '
        Me.lblValue05.BackColor = System.Drawing.SystemColors.Control
        Me.lblValue05.Location = New System.Drawing.Point(8, 125)
        Me.lblValue05.Name = "lblValue05"
        Me.lblValue05.Size = New System.Drawing.Size(30, 16)
        Me.lblValue05.TabIndex = 25
        Me.lblValue05.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPath05
        '
        Me.lblPath05.BackColor = System.Drawing.SystemColors.Control
        Me.lblPath05.Location = New System.Drawing.Point(208, 125)
        Me.lblPath05.Name = "lblPath05"
        Me.lblPath05.Size = New System.Drawing.Size(353, 16)
        Me.lblPath05.TabIndex = 24
        Me.lblPath05.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblWild06
        '
        Me.lblWild06.BackColor = System.Drawing.SystemColors.Control
        Me.lblWild06.Location = New System.Drawing.Point(98, 141)
        Me.lblWild06.Name = "lblWild06"
        Me.lblWild06.Size = New System.Drawing.Size(87, 16)
        Me.lblWild06.TabIndex = 29
        Me.lblWild06.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblValue06
        '
        Me.lblValue06.BackColor = System.Drawing.SystemColors.Control
        Me.lblValue06.Location = New System.Drawing.Point(8, 141)
        Me.lblValue06.Name = "lblValue06"
        Me.lblValue06.Size = New System.Drawing.Size(30, 16)
        Me.lblValue06.TabIndex = 28
        Me.lblValue06.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPath06
        '
        Me.lblPath06.BackColor = System.Drawing.SystemColors.Control
        Me.lblPath06.Location = New System.Drawing.Point(208, 141)
        Me.lblPath06.Name = "lblPath06"
        Me.lblPath06.Size = New System.Drawing.Size(353, 16)
        Me.lblPath06.TabIndex = 27
        Me.lblPath06.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblWild07
        '
        Me.lblWild07.BackColor = System.Drawing.SystemColors.Control
        Me.lblWild07.Location = New System.Drawing.Point(98, 157)
        Me.lblWild07.Name = "lblWild07"
        Me.lblWild07.Size = New System.Drawing.Size(87, 16)
        Me.lblWild07.TabIndex = 32
        Me.lblWild07.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblValue07
        '
        Me.lblValue07.BackColor = System.Drawing.SystemColors.Control
        Me.lblValue07.Location = New System.Drawing.Point(8, 157)
        Me.lblValue07.Name = "lblValue07"
        Me.lblValue07.Size = New System.Drawing.Size(30, 16)
        Me.lblValue07.TabIndex = 31
        Me.lblValue07.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPath07
        '
        Me.lblPath07.BackColor = System.Drawing.SystemColors.Control
        Me.lblPath07.Location = New System.Drawing.Point(208, 157)
        Me.lblPath07.Name = "lblPath07"
        Me.lblPath07.Size = New System.Drawing.Size(353, 16)
        Me.lblPath07.TabIndex = 30
        Me.lblPath07.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblWild08
        '
        Me.lblWild08.BackColor = System.Drawing.SystemColors.Control
        Me.lblWild08.Location = New System.Drawing.Point(98, 173)
        Me.lblWild08.Name = "lblWild08"
        Me.lblWild08.Size = New System.Drawing.Size(87, 16)
        Me.lblWild08.TabIndex = 35
        Me.lblWild08.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblValue08
        '
        Me.lblValue08.BackColor = System.Drawing.SystemColors.Control
        Me.lblValue08.Location = New System.Drawing.Point(8, 173)
        Me.lblValue08.Name = "lblValue08"
        Me.lblValue08.Size = New System.Drawing.Size(30, 16)
        Me.lblValue08.TabIndex = 34
        Me.lblValue08.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPath08
        '
        Me.lblPath08.BackColor = System.Drawing.SystemColors.Control
        Me.lblPath08.Location = New System.Drawing.Point(208, 173)
        Me.lblPath08.Name = "lblPath08"
        Me.lblPath08.Size = New System.Drawing.Size(353, 16)
        Me.lblPath08.TabIndex = 33
        Me.lblPath08.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblWild09
        '
        Me.lblWild09.BackColor = System.Drawing.SystemColors.Control
        Me.lblWild09.Location = New System.Drawing.Point(98, 189)
        Me.lblWild09.Name = "lblWild09"
        Me.lblWild09.Size = New System.Drawing.Size(87, 16)
        Me.lblWild09.TabIndex = 38
        Me.lblWild09.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblValue09
        '
        Me.lblValue09.BackColor = System.Drawing.SystemColors.Control
        Me.lblValue09.Location = New System.Drawing.Point(8, 189)
        Me.lblValue09.Name = "lblValue09"
        Me.lblValue09.Size = New System.Drawing.Size(30, 16)
        Me.lblValue09.TabIndex = 37
        Me.lblValue09.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPath09
        '
        Me.lblPath09.BackColor = System.Drawing.SystemColors.Control
        Me.lblPath09.Location = New System.Drawing.Point(208, 189)
        Me.lblPath09.Name = "lblPath09"
        Me.lblPath09.Size = New System.Drawing.Size(353, 16)
        Me.lblPath09.TabIndex = 36
        Me.lblPath09.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblWild10
        '
        Me.lblWild10.BackColor = System.Drawing.SystemColors.Control
        Me.lblWild10.Location = New System.Drawing.Point(98, 205)
        Me.lblWild10.Name = "lblWild10"
        Me.lblWild10.Size = New System.Drawing.Size(87, 16)
        Me.lblWild10.TabIndex = 41
        Me.lblWild10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblValue10
        '
        Me.lblValue10.BackColor = System.Drawing.SystemColors.Control
        Me.lblValue10.Location = New System.Drawing.Point(8, 205)
        Me.lblValue10.Name = "lblValue10"
        Me.lblValue10.Size = New System.Drawing.Size(30, 16)
        Me.lblValue10.TabIndex = 40
        Me.lblValue10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPath10
        '
        Me.lblPath10.BackColor = System.Drawing.SystemColors.Control
        Me.lblPath10.Location = New System.Drawing.Point(208, 205)
        Me.lblPath10.Name = "lblPath10"
        Me.lblPath10.Size = New System.Drawing.Size(353, 16)
        Me.lblPath10.TabIndex = 39
        Me.lblPath10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblWild11
        '
        Me.lblWild11.BackColor = System.Drawing.SystemColors.Control
        Me.lblWild11.Location = New System.Drawing.Point(98, 221)
        Me.lblWild11.Name = "lblWild11"
        Me.lblWild11.Size = New System.Drawing.Size(87, 16)
        Me.lblWild11.TabIndex = 44
        Me.lblWild11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblValue11
        '
        Me.lblValue11.BackColor = System.Drawing.SystemColors.Control
        Me.lblValue11.Location = New System.Drawing.Point(8, 221)
        Me.lblValue11.Name = "lblValue11"
        Me.lblValue11.Size = New System.Drawing.Size(30, 16)
        Me.lblValue11.TabIndex = 43
        Me.lblValue11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPath11
        '
        Me.lblPath11.BackColor = System.Drawing.SystemColors.Control
        Me.lblPath11.Location = New System.Drawing.Point(208, 221)
        Me.lblPath11.Name = "lblPath11"
        Me.lblPath11.Size = New System.Drawing.Size(353, 16)
        Me.lblPath11.TabIndex = 42
        Me.lblPath11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblWild12
        '
        Me.lblWild12.BackColor = System.Drawing.SystemColors.Control
        Me.lblWild12.Location = New System.Drawing.Point(98, 237)
        Me.lblWild12.Name = "lblWild12"
        Me.lblWild12.Size = New System.Drawing.Size(87, 16)
        Me.lblWild12.TabIndex = 47
        Me.lblWild12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblValue12
        '
        Me.lblValue12.BackColor = System.Drawing.SystemColors.Control
        Me.lblValue12.Location = New System.Drawing.Point(8, 237)
        Me.lblValue12.Name = "lblValue12"
        Me.lblValue12.Size = New System.Drawing.Size(30, 16)
        Me.lblValue12.TabIndex = 46
        Me.lblValue12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPath12
        '
        Me.lblPath12.BackColor = System.Drawing.SystemColors.Control
        Me.lblPath12.Location = New System.Drawing.Point(208, 237)
        Me.lblPath12.Name = "lblPath12"
        Me.lblPath12.Size = New System.Drawing.Size(353, 16)
        Me.lblPath12.TabIndex = 45
        Me.lblPath12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblWild13
        '
        Me.lblWild13.BackColor = System.Drawing.SystemColors.Control
        Me.lblWild13.Location = New System.Drawing.Point(98, 253)
        Me.lblWild13.Name = "lblWild13"
        Me.lblWild13.Size = New System.Drawing.Size(87, 16)
        Me.lblWild13.TabIndex = 50
        Me.lblWild13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblValue13
        '
        Me.lblValue13.BackColor = System.Drawing.SystemColors.Control
        Me.lblValue13.Location = New System.Drawing.Point(8, 253)
        Me.lblValue13.Name = "lblValue13"
        Me.lblValue13.Size = New System.Drawing.Size(30, 16)
        Me.lblValue13.TabIndex = 49
        Me.lblValue13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPath13
        '
        Me.lblPath13.BackColor = System.Drawing.SystemColors.Control
        Me.lblPath13.Location = New System.Drawing.Point(208, 253)
        Me.lblPath13.Name = "lblPath13"
        Me.lblPath13.Size = New System.Drawing.Size(353, 16)
        Me.lblPath13.TabIndex = 48
        Me.lblPath13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblWild14
        '
        Me.lblWild14.BackColor = System.Drawing.SystemColors.Control
        Me.lblWild14.Location = New System.Drawing.Point(98, 269)
        Me.lblWild14.Name = "lblWild14"
        Me.lblWild14.Size = New System.Drawing.Size(87, 16)
        Me.lblWild14.TabIndex = 53
        Me.lblWild14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblValue14
        '
        Me.lblValue14.BackColor = System.Drawing.SystemColors.Control
        Me.lblValue14.Location = New System.Drawing.Point(8, 269)
        Me.lblValue14.Name = "lblValue14"
        Me.lblValue14.Size = New System.Drawing.Size(30, 16)
        Me.lblValue14.TabIndex = 52
        Me.lblValue14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPath14
        '
        Me.lblPath14.BackColor = System.Drawing.SystemColors.Control
        Me.lblPath14.Location = New System.Drawing.Point(208, 269)
        Me.lblPath14.Name = "lblPath14"
        Me.lblPath14.Size = New System.Drawing.Size(353, 16)
        Me.lblPath14.TabIndex = 51
        Me.lblPath14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblWild15
        '
        Me.lblWild15.BackColor = System.Drawing.SystemColors.Control
        Me.lblWild15.Location = New System.Drawing.Point(98, 285)
        Me.lblWild15.Name = "lblWild15"
        Me.lblWild15.Size = New System.Drawing.Size(87, 16)
        Me.lblWild15.TabIndex = 56
        Me.lblWild15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblValue15
        '
        Me.lblValue15.BackColor = System.Drawing.SystemColors.Control
        Me.lblValue15.Location = New System.Drawing.Point(8, 285)
        Me.lblValue15.Name = "lblValue15"
        Me.lblValue15.Size = New System.Drawing.Size(30, 16)
        Me.lblValue15.TabIndex = 55
        Me.lblValue15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPath15
        '
        Me.lblPath15.BackColor = System.Drawing.SystemColors.Control
        Me.lblPath15.Location = New System.Drawing.Point(208, 285)
        Me.lblPath15.Name = "lblPath15"
        Me.lblPath15.Size = New System.Drawing.Size(353, 16)
        Me.lblPath15.TabIndex = 54
        Me.lblPath15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUnit15
        '
        Me.lblUnit15.BackColor = System.Drawing.SystemColors.Control
        Me.lblUnit15.Location = New System.Drawing.Point(43, 285)
        Me.lblUnit15.Name = "lblUnit15"
        Me.lblUnit15.Size = New System.Drawing.Size(53, 16)
        Me.lblUnit15.TabIndex = 74
        Me.lblUnit15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUnit14
        '
        Me.lblUnit14.BackColor = System.Drawing.SystemColors.Control
        Me.lblUnit14.Location = New System.Drawing.Point(43, 269)
        Me.lblUnit14.Name = "lblUnit14"
        Me.lblUnit14.Size = New System.Drawing.Size(53, 16)
        Me.lblUnit14.TabIndex = 73
        Me.lblUnit14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUnit13
        '
        Me.lblUnit13.BackColor = System.Drawing.SystemColors.Control
        Me.lblUnit13.Location = New System.Drawing.Point(43, 253)
        Me.lblUnit13.Name = "lblUnit13"
        Me.lblUnit13.Size = New System.Drawing.Size(53, 16)
        Me.lblUnit13.TabIndex = 72
        Me.lblUnit13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUnit12
        '
        Me.lblUnit12.BackColor = System.Drawing.SystemColors.Control
        Me.lblUnit12.Location = New System.Drawing.Point(43, 237)
        Me.lblUnit12.Name = "lblUnit12"
        Me.lblUnit12.Size = New System.Drawing.Size(53, 16)
        Me.lblUnit12.TabIndex = 71
        Me.lblUnit12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUnit11
        '
        Me.lblUnit11.BackColor = System.Drawing.SystemColors.Control
        Me.lblUnit11.Location = New System.Drawing.Point(43, 221)
        Me.lblUnit11.Name = "lblUnit11"
        Me.lblUnit11.Size = New System.Drawing.Size(53, 16)
        Me.lblUnit11.TabIndex = 70
        Me.lblUnit11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUnit10
        '
        Me.lblUnit10.BackColor = System.Drawing.SystemColors.Control
        Me.lblUnit10.Location = New System.Drawing.Point(43, 205)
        Me.lblUnit10.Name = "lblUnit10"
        Me.lblUnit10.Size = New System.Drawing.Size(53, 16)
        Me.lblUnit10.TabIndex = 69
        Me.lblUnit10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUnit09
        '
        Me.lblUnit09.BackColor = System.Drawing.SystemColors.Control
        Me.lblUnit09.Location = New System.Drawing.Point(43, 189)
        Me.lblUnit09.Name = "lblUnit09"
        Me.lblUnit09.Size = New System.Drawing.Size(53, 16)
        Me.lblUnit09.TabIndex = 68
        Me.lblUnit09.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUnit08
        '
        Me.lblUnit08.BackColor = System.Drawing.SystemColors.Control
        Me.lblUnit08.Location = New System.Drawing.Point(43, 173)
        Me.lblUnit08.Name = "lblUnit08"
        Me.lblUnit08.Size = New System.Drawing.Size(53, 16)
        Me.lblUnit08.TabIndex = 67
        Me.lblUnit08.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUnit07
        '
        Me.lblUnit07.BackColor = System.Drawing.SystemColors.Control
        Me.lblUnit07.Location = New System.Drawing.Point(43, 157)
        Me.lblUnit07.Name = "lblUnit07"
        Me.lblUnit07.Size = New System.Drawing.Size(53, 16)
        Me.lblUnit07.TabIndex = 66
        Me.lblUnit07.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUnit06
        '
        Me.lblUnit06.BackColor = System.Drawing.SystemColors.Control
        Me.lblUnit06.Location = New System.Drawing.Point(43, 141)
        Me.lblUnit06.Name = "lblUnit06"
        Me.lblUnit06.Size = New System.Drawing.Size(53, 16)
        Me.lblUnit06.TabIndex = 65
        Me.lblUnit06.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUnit05
        '
        Me.lblUnit05.BackColor = System.Drawing.SystemColors.Control
        Me.lblUnit05.Location = New System.Drawing.Point(43, 125)
        Me.lblUnit05.Name = "lblUnit05"
        Me.lblUnit05.Size = New System.Drawing.Size(53, 16)
        Me.lblUnit05.TabIndex = 64
        Me.lblUnit05.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUnit04
        '
        Me.lblUnit04.BackColor = System.Drawing.SystemColors.Control
        Me.lblUnit04.Location = New System.Drawing.Point(43, 109)
        Me.lblUnit04.Name = "lblUnit04"
        Me.lblUnit04.Size = New System.Drawing.Size(53, 16)
        Me.lblUnit04.TabIndex = 63
        Me.lblUnit04.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUnit03
        '
        Me.lblUnit03.BackColor = System.Drawing.SystemColors.Control
        Me.lblUnit03.Location = New System.Drawing.Point(43, 93)
        Me.lblUnit03.Name = "lblUnit03"
        Me.lblUnit03.Size = New System.Drawing.Size(53, 16)
        Me.lblUnit03.TabIndex = 62
        Me.lblUnit03.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUnit02
        '
        Me.lblUnit02.BackColor = System.Drawing.SystemColors.Control
        Me.lblUnit02.Location = New System.Drawing.Point(43, 77)
        Me.lblUnit02.Name = "lblUnit02"
        Me.lblUnit02.Size = New System.Drawing.Size(53, 16)
        Me.lblUnit02.TabIndex = 61
        Me.lblUnit02.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUnit01
        '
        Me.lblUnit01.BackColor = System.Drawing.SystemColors.Control
        Me.lblUnit01.Location = New System.Drawing.Point(43, 61)
        Me.lblUnit01.Name = "lblUnit01"
        Me.lblUnit01.Size = New System.Drawing.Size(53, 16)
        Me.lblUnit01.TabIndex = 60
        Me.lblUnit01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUnit00
        '
        Me.lblUnit00.BackColor = System.Drawing.SystemColors.Control
        Me.lblUnit00.Location = New System.Drawing.Point(43, 45)
        Me.lblUnit00.Name = "lblUnit00"
        Me.lblUnit00.Size = New System.Drawing.Size(53, 16)
        Me.lblUnit00.TabIndex = 59
        Me.lblUnit00.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ファイルFToolStripMenuItem, Me.編集EToolStripMenuItem, Me.ヘルプHToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(572, 24)
        Me.MenuStrip1.TabIndex = 75
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ファイルFToolStripMenuItem
        '
        Me.ファイルFToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.登録EToolStripMenuItem, Me.終了QToolStripMenuItem})
        Me.ファイルFToolStripMenuItem.Name = "ファイルFToolStripMenuItem"
        Me.ファイルFToolStripMenuItem.Size = New System.Drawing.Size(66, 20)
        Me.ファイルFToolStripMenuItem.Text = "ファイル(&F)"
        '
        '登録EToolStripMenuItem
        '
        Me.登録EToolStripMenuItem.Name = "登録EToolStripMenuItem"
        Me.登録EToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
        Me.登録EToolStripMenuItem.Text = "登録(&E)"
        '
        '終了QToolStripMenuItem
        '
        Me.終了QToolStripMenuItem.Name = "終了QToolStripMenuItem"
        Me.終了QToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
        Me.終了QToolStripMenuItem.Text = "終了(&Q)"
        '
        '編集EToolStripMenuItem
        '
        Me.編集EToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.追加AToolStripMenuItem, Me.削除DToolStripMenuItem})
        Me.編集EToolStripMenuItem.Name = "編集EToolStripMenuItem"
        Me.編集EToolStripMenuItem.Size = New System.Drawing.Size(56, 20)
        Me.編集EToolStripMenuItem.Text = "編集(&E)"
        '
        '追加AToolStripMenuItem
        '
        Me.追加AToolStripMenuItem.Name = "追加AToolStripMenuItem"
        Me.追加AToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
        Me.追加AToolStripMenuItem.Text = "追加(&A)"
        '
        '削除DToolStripMenuItem
        '
        Me.削除DToolStripMenuItem.Name = "削除DToolStripMenuItem"
        Me.削除DToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
        Me.削除DToolStripMenuItem.Text = "削除(&D)"
        '
        'ヘルプHToolStripMenuItem
        '
        Me.ヘルプHToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.目次CToolStripMenuItem, Me.ToolStripMenuItem1, Me.バージョン情報AToolStripMenuItem})
        Me.ヘルプHToolStripMenuItem.Name = "ヘルプHToolStripMenuItem"
        Me.ヘルプHToolStripMenuItem.Size = New System.Drawing.Size(62, 20)
        Me.ヘルプHToolStripMenuItem.Text = "ヘルプ(&H)"
        '
        '目次CToolStripMenuItem
        '
        Me.目次CToolStripMenuItem.Name = "目次CToolStripMenuItem"
        Me.目次CToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.目次CToolStripMenuItem.Text = "目次(&C)"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(152, 6)
        '
        'バージョン情報AToolStripMenuItem
        '
        Me.バージョン情報AToolStripMenuItem.Name = "バージョン情報AToolStripMenuItem"
        Me.バージョン情報AToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.バージョン情報AToolStripMenuItem.Text = "バージョン情報(&A)"
        '
        'txtAddWild
        '
        Me.txtAddWild.Location = New System.Drawing.Point(97, 304)
        Me.txtAddWild.Name = "txtAddWild"
        Me.txtAddWild.Size = New System.Drawing.Size(84, 19)
        Me.txtAddWild.TabIndex = 79
        '
        'txtAddValue
        '
        Me.txtAddValue.Location = New System.Drawing.Point(11, 304)
        Me.txtAddValue.Name = "txtAddValue"
        Me.txtAddValue.Size = New System.Drawing.Size(27, 19)
        Me.txtAddValue.TabIndex = 78
        Me.txtAddValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ddlAddUnit
        '
        Me.ddlAddUnit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ddlAddUnit.FormattingEnabled = True
        Me.ddlAddUnit.Items.AddRange(New Object() {"分", "時間", "日", "週", "月", "年"})
        Me.ddlAddUnit.Location = New System.Drawing.Point(41, 304)
        Me.ddlAddUnit.Name = "ddlAddUnit"
        Me.ddlAddUnit.Size = New System.Drawing.Size(52, 20)
        Me.ddlAddUnit.TabIndex = 77
        '
        'cmdAddFolderBrowser
        '
        Me.cmdAddFolderBrowser.Location = New System.Drawing.Point(182, 304)
        Me.cmdAddFolderBrowser.Name = "cmdAddFolderBrowser"
        Me.cmdAddFolderBrowser.Size = New System.Drawing.Size(23, 20)
        Me.cmdAddFolderBrowser.TabIndex = 76
        Me.cmdAddFolderBrowser.Text = "..."
        Me.cmdAddFolderBrowser.UseVisualStyleBackColor = True
        '
        'lblAddPath
        '
        Me.lblAddPath.BackColor = System.Drawing.SystemColors.Control
        Me.lblAddPath.Location = New System.Drawing.Point(207, 306)
        Me.lblAddPath.Name = "lblAddPath"
        Me.lblAddPath.Size = New System.Drawing.Size(353, 16)
        Me.lblAddPath.TabIndex = 80
        Me.lblAddPath.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmDelLog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(572, 330)
        Me.Controls.Add(Me.txtAddWild)
        Me.Controls.Add(Me.txtAddValue)
        Me.Controls.Add(Me.ddlAddUnit)
        Me.Controls.Add(Me.cmdAddFolderBrowser)
        Me.Controls.Add(Me.txtWild)
        Me.Controls.Add(Me.txtValue)
        Me.Controls.Add(Me.ddlUnit)
        Me.Controls.Add(Me.cmdFolderBrowser)
        Me.Controls.Add(Me.lblUnit15)
        Me.Controls.Add(Me.lblUnit14)
        Me.Controls.Add(Me.lblUnit13)
        Me.Controls.Add(Me.lblUnit12)
        Me.Controls.Add(Me.lblUnit11)
        Me.Controls.Add(Me.lblUnit10)
        Me.Controls.Add(Me.lblUnit09)
        Me.Controls.Add(Me.lblUnit08)
        Me.Controls.Add(Me.lblUnit07)
        Me.Controls.Add(Me.lblUnit06)
        Me.Controls.Add(Me.lblUnit05)
        Me.Controls.Add(Me.lblUnit04)
        Me.Controls.Add(Me.lblUnit03)
        Me.Controls.Add(Me.lblUnit02)
        Me.Controls.Add(Me.lblUnit01)
        Me.Controls.Add(Me.lblUnit00)
        Me.Controls.Add(Me.lblWild15)
        Me.Controls.Add(Me.lblValue15)
        Me.Controls.Add(Me.lblPath15)
        Me.Controls.Add(Me.lblWild14)
        Me.Controls.Add(Me.lblValue14)
        Me.Controls.Add(Me.lblPath14)
        Me.Controls.Add(Me.lblWild13)
        Me.Controls.Add(Me.lblValue13)
        Me.Controls.Add(Me.lblPath13)
        Me.Controls.Add(Me.lblWild12)
        Me.Controls.Add(Me.lblValue12)
        Me.Controls.Add(Me.lblPath12)
        Me.Controls.Add(Me.lblWild11)
        Me.Controls.Add(Me.lblValue11)
        Me.Controls.Add(Me.lblPath11)
        Me.Controls.Add(Me.lblWild10)
        Me.Controls.Add(Me.lblValue10)
        Me.Controls.Add(Me.lblPath10)
        Me.Controls.Add(Me.lblWild09)
        Me.Controls.Add(Me.lblValue09)
        Me.Controls.Add(Me.lblPath09)
        Me.Controls.Add(Me.lblWild08)
        Me.Controls.Add(Me.lblValue08)
        Me.Controls.Add(Me.lblPath08)
        Me.Controls.Add(Me.lblWild07)
        Me.Controls.Add(Me.lblValue07)
        Me.Controls.Add(Me.lblPath07)
        Me.Controls.Add(Me.lblWild06)
        Me.Controls.Add(Me.lblValue06)
        Me.Controls.Add(Me.lblPath06)
        Me.Controls.Add(Me.lblWild05)
        Me.Controls.Add(Me.lblValue05)
        Me.Controls.Add(Me.lblPath05)
        Me.Controls.Add(Me.lblWild04)
        Me.Controls.Add(Me.lblValue04)
        Me.Controls.Add(Me.lblPath04)
        Me.Controls.Add(Me.lblWild03)
        Me.Controls.Add(Me.lblValue03)
        Me.Controls.Add(Me.lblPath03)
        Me.Controls.Add(Me.lblWild02)
        Me.Controls.Add(Me.lblValue02)
        Me.Controls.Add(Me.lblPath02)
        Me.Controls.Add(Me.lblWild01)
        Me.Controls.Add(Me.lblValue01)
        Me.Controls.Add(Me.lblPath01)
        Me.Controls.Add(Me.lblWild00)
        Me.Controls.Add(Me.lblValue00)
        Me.Controls.Add(Me.lblPath00)
        Me.Controls.Add(Me.VScrollBar1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.lblAddPath)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmDelLog"
        Me.Text = "Form1"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmdFolderBrowser As System.Windows.Forms.Button
    Friend WithEvents ddlUnit As System.Windows.Forms.ComboBox
    Friend WithEvents txtValue As System.Windows.Forms.TextBox
    Friend WithEvents txtWild As System.Windows.Forms.TextBox
    Friend WithEvents VScrollBar1 As System.Windows.Forms.VScrollBar
    Friend WithEvents lblPath00 As System.Windows.Forms.Label
    Friend WithEvents lblValue00 As System.Windows.Forms.Label
    Friend WithEvents lblWild00 As System.Windows.Forms.Label
    Friend WithEvents lblWild01 As System.Windows.Forms.Label
    Friend WithEvents lblValue01 As System.Windows.Forms.Label
    Friend WithEvents lblPath01 As System.Windows.Forms.Label
    Friend WithEvents lblWild02 As System.Windows.Forms.Label
    Friend WithEvents lblValue02 As System.Windows.Forms.Label
    Friend WithEvents lblPath02 As System.Windows.Forms.Label
    Friend WithEvents lblWild03 As System.Windows.Forms.Label
    Friend WithEvents lblValue03 As System.Windows.Forms.Label
    Friend WithEvents lblPath03 As System.Windows.Forms.Label
    Friend WithEvents lblWild04 As System.Windows.Forms.Label
    Friend WithEvents lblValue04 As System.Windows.Forms.Label
    Friend WithEvents lblPath04 As System.Windows.Forms.Label
    Friend WithEvents lblWild05 As System.Windows.Forms.Label
    Friend WithEvents lblValue05 As System.Windows.Forms.Label
    Friend WithEvents lblPath05 As System.Windows.Forms.Label
    Friend WithEvents lblWild06 As System.Windows.Forms.Label
    Friend WithEvents lblValue06 As System.Windows.Forms.Label
    Friend WithEvents lblPath06 As System.Windows.Forms.Label
    Friend WithEvents lblWild07 As System.Windows.Forms.Label
    Friend WithEvents lblValue07 As System.Windows.Forms.Label
    Friend WithEvents lblPath07 As System.Windows.Forms.Label
    Friend WithEvents lblWild08 As System.Windows.Forms.Label
    Friend WithEvents lblValue08 As System.Windows.Forms.Label
    Friend WithEvents lblPath08 As System.Windows.Forms.Label
    Friend WithEvents lblWild09 As System.Windows.Forms.Label
    Friend WithEvents lblValue09 As System.Windows.Forms.Label
    Friend WithEvents lblPath09 As System.Windows.Forms.Label
    Friend WithEvents lblWild10 As System.Windows.Forms.Label
    Friend WithEvents lblValue10 As System.Windows.Forms.Label
    Friend WithEvents lblPath10 As System.Windows.Forms.Label
    Friend WithEvents lblWild11 As System.Windows.Forms.Label
    Friend WithEvents lblValue11 As System.Windows.Forms.Label
    Friend WithEvents lblPath11 As System.Windows.Forms.Label
    Friend WithEvents lblWild12 As System.Windows.Forms.Label
    Friend WithEvents lblValue12 As System.Windows.Forms.Label
    Friend WithEvents lblPath12 As System.Windows.Forms.Label
    Friend WithEvents lblWild13 As System.Windows.Forms.Label
    Friend WithEvents lblValue13 As System.Windows.Forms.Label
    Friend WithEvents lblPath13 As System.Windows.Forms.Label
    Friend WithEvents lblWild14 As System.Windows.Forms.Label
    Friend WithEvents lblValue14 As System.Windows.Forms.Label
    Friend WithEvents lblPath14 As System.Windows.Forms.Label
    Friend WithEvents lblWild15 As System.Windows.Forms.Label
    Friend WithEvents lblValue15 As System.Windows.Forms.Label
    Friend WithEvents lblPath15 As System.Windows.Forms.Label
    Friend WithEvents lblUnit15 As System.Windows.Forms.Label
    Friend WithEvents lblUnit14 As System.Windows.Forms.Label
    Friend WithEvents lblUnit13 As System.Windows.Forms.Label
    Friend WithEvents lblUnit12 As System.Windows.Forms.Label
    Friend WithEvents lblUnit11 As System.Windows.Forms.Label
    Friend WithEvents lblUnit10 As System.Windows.Forms.Label
    Friend WithEvents lblUnit09 As System.Windows.Forms.Label
    Friend WithEvents lblUnit08 As System.Windows.Forms.Label
    Friend WithEvents lblUnit07 As System.Windows.Forms.Label
    Friend WithEvents lblUnit06 As System.Windows.Forms.Label
    Friend WithEvents lblUnit05 As System.Windows.Forms.Label
    Friend WithEvents lblUnit04 As System.Windows.Forms.Label
    Friend WithEvents lblUnit03 As System.Windows.Forms.Label
    Friend WithEvents lblUnit02 As System.Windows.Forms.Label
    Friend WithEvents lblUnit01 As System.Windows.Forms.Label
    Friend WithEvents lblUnit00 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ファイルFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 終了QToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ヘルプHToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 目次CToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents バージョン情報AToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 編集EToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 追加AToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 削除DToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtAddWild As System.Windows.Forms.TextBox
    Friend WithEvents txtAddValue As System.Windows.Forms.TextBox
    Friend WithEvents ddlAddUnit As System.Windows.Forms.ComboBox
    Friend WithEvents cmdAddFolderBrowser As System.Windows.Forms.Button
    Friend WithEvents lblAddPath As System.Windows.Forms.Label
    Friend WithEvents 登録EToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
