<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Abrir = New System.Windows.Forms.OpenFileDialog()
        Me.guardar = New System.Windows.Forms.SaveFileDialog()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.trac = New System.Windows.Forms.TrackBar()
        Me.tracv = New System.Windows.Forms.TrackBar()
        Me.listadmcr = New System.Windows.Forms.ListBox()
        Me.listadmcg = New System.Windows.Forms.ListBox()
        Me.listadmcb = New System.Windows.Forms.ListBox()
        Me.listadmcn = New System.Windows.Forms.ListBox()
        Me.ncol = New System.Windows.Forms.NumericUpDown()
        Me.AbrirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GuardarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CalcularToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AjudaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LicençaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ComprarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PictureBox17 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        CType(Me.trac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tracv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ncol, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Abrir
        '
        Me.Abrir.FileName = "OpenFileDialog1"
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(828, 160)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(120, 95)
        Me.ListBox1.TabIndex = 4
        Me.ListBox1.Visible = false
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"),System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "003.bmp.png")
        Me.ImageList1.Images.SetKeyName(1, "003.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(2, "004.bmp.png")
        Me.ImageList1.Images.SetKeyName(3, "004.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(4, "011.bmp.png")
        Me.ImageList1.Images.SetKeyName(5, "011.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(6, "012.bmp.png")
        Me.ImageList1.Images.SetKeyName(7, "012.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(8, "013.bmp.png")
        Me.ImageList1.Images.SetKeyName(9, "013.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(10, "014.bmp.png")
        Me.ImageList1.Images.SetKeyName(11, "014.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(12, "015.bmp.png")
        Me.ImageList1.Images.SetKeyName(13, "015.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(14, "016.bmp.png")
        Me.ImageList1.Images.SetKeyName(15, "016.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(16, "017.bmp.png")
        Me.ImageList1.Images.SetKeyName(17, "017.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(18, "018.bmp.png")
        Me.ImageList1.Images.SetKeyName(19, "018.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(20, "019.bmp.png")
        Me.ImageList1.Images.SetKeyName(21, "019.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(22, "009.bmp.png")
        Me.ImageList1.Images.SetKeyName(23, "009.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(24, "020.bmp.png")
        Me.ImageList1.Images.SetKeyName(25, "020.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(26, "021.bmp.png")
        Me.ImageList1.Images.SetKeyName(27, "021.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(28, "006.bmp.png")
        Me.ImageList1.Images.SetKeyName(29, "006.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(30, "022.bmp.png")
        Me.ImageList1.Images.SetKeyName(31, "022.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(32, "023.bmp.png")
        Me.ImageList1.Images.SetKeyName(33, "023.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(34, "024.bmp.png")
        Me.ImageList1.Images.SetKeyName(35, "024.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(36, "025.bmp.png")
        Me.ImageList1.Images.SetKeyName(37, "025.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(38, "002.bmp.png")
        Me.ImageList1.Images.SetKeyName(39, "002.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(40, "005.bmp.png")
        Me.ImageList1.Images.SetKeyName(41, "005.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(42, "026.bmp.png")
        Me.ImageList1.Images.SetKeyName(43, "026.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(44, "027.bmp.png")
        Me.ImageList1.Images.SetKeyName(45, "027.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(46, "028.bmp.png")
        Me.ImageList1.Images.SetKeyName(47, "028.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(48, "010.bmp.png")
        Me.ImageList1.Images.SetKeyName(49, "010.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(50, "029.bmp.png")
        Me.ImageList1.Images.SetKeyName(51, "029.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(52, "030.bmp.png")
        Me.ImageList1.Images.SetKeyName(53, "030.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(54, "031.bmp.png")
        Me.ImageList1.Images.SetKeyName(55, "031.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(56, "032.bmp.png")
        Me.ImageList1.Images.SetKeyName(57, "032.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(58, "033.bmp.png")
        Me.ImageList1.Images.SetKeyName(59, "033.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(60, "034.bmp.png")
        Me.ImageList1.Images.SetKeyName(61, "034.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(62, "035.bmp.png")
        Me.ImageList1.Images.SetKeyName(63, "035.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(64, "036.bmp.png")
        Me.ImageList1.Images.SetKeyName(65, "036.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(66, "037.bmp.png")
        Me.ImageList1.Images.SetKeyName(67, "037.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(68, "038.bmp.png")
        Me.ImageList1.Images.SetKeyName(69, "038.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(70, "039.bmp.png")
        Me.ImageList1.Images.SetKeyName(71, "039.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(72, "040.bmp.png")
        Me.ImageList1.Images.SetKeyName(73, "040.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(74, "041.bmp.png")
        Me.ImageList1.Images.SetKeyName(75, "041.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(76, "042.bmp.png")
        Me.ImageList1.Images.SetKeyName(77, "042.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(78, "043.bmp.png")
        Me.ImageList1.Images.SetKeyName(79, "043.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(80, "044.bmp.png")
        Me.ImageList1.Images.SetKeyName(81, "044.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(82, "045.bmp.png")
        Me.ImageList1.Images.SetKeyName(83, "045.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(84, "046.bmp.png")
        Me.ImageList1.Images.SetKeyName(85, "046.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(86, "047.bmp.png")
        Me.ImageList1.Images.SetKeyName(87, "047.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(88, "048.bmp.png")
        Me.ImageList1.Images.SetKeyName(89, "048.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(90, "049.bmp.png")
        Me.ImageList1.Images.SetKeyName(91, "049.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(92, "050.bmp.png")
        Me.ImageList1.Images.SetKeyName(93, "050.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(94, "051.bmp.png")
        Me.ImageList1.Images.SetKeyName(95, "051.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(96, "052.bmp.png")
        Me.ImageList1.Images.SetKeyName(97, "052.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(98, "053.bmp.png")
        Me.ImageList1.Images.SetKeyName(99, "053.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(100, "054.bmp.png")
        Me.ImageList1.Images.SetKeyName(101, "054.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(102, "055.bmp.png")
        Me.ImageList1.Images.SetKeyName(103, "055.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(104, "056.bmp.png")
        Me.ImageList1.Images.SetKeyName(105, "056.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(106, "057.bmp.png")
        Me.ImageList1.Images.SetKeyName(107, "057.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(108, "058.bmp.png")
        Me.ImageList1.Images.SetKeyName(109, "058.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(110, "059.bmp.png")
        Me.ImageList1.Images.SetKeyName(111, "059.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(112, "060.bmp.png")
        Me.ImageList1.Images.SetKeyName(113, "060.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(114, "061.bmp.png")
        Me.ImageList1.Images.SetKeyName(115, "061.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(116, "062.bmp.png")
        Me.ImageList1.Images.SetKeyName(117, "062.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(118, "063.bmp.png")
        Me.ImageList1.Images.SetKeyName(119, "063.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(120, "064.bmp.png")
        Me.ImageList1.Images.SetKeyName(121, "064.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(122, "065.bmp.png")
        Me.ImageList1.Images.SetKeyName(123, "065.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(124, "066.bmp.png")
        Me.ImageList1.Images.SetKeyName(125, "066.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(126, "067.bmp.png")
        Me.ImageList1.Images.SetKeyName(127, "067.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(128, "068.bmp.png")
        Me.ImageList1.Images.SetKeyName(129, "068.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(130, "069.bmp.png")
        Me.ImageList1.Images.SetKeyName(131, "069.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(132, "070.bmp.png")
        Me.ImageList1.Images.SetKeyName(133, "070.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(134, "071.bmp.png")
        Me.ImageList1.Images.SetKeyName(135, "071.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(136, "072.bmp.png")
        Me.ImageList1.Images.SetKeyName(137, "072.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(138, "073.bmp.png")
        Me.ImageList1.Images.SetKeyName(139, "073.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(140, "074.bmp.png")
        Me.ImageList1.Images.SetKeyName(141, "074.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(142, "075.bmp.png")
        Me.ImageList1.Images.SetKeyName(143, "075.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(144, "076.bmp.png")
        Me.ImageList1.Images.SetKeyName(145, "076.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(146, "077.bmp.png")
        Me.ImageList1.Images.SetKeyName(147, "077.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(148, "078.bmp.png")
        Me.ImageList1.Images.SetKeyName(149, "078.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(150, "079.bmp.png")
        Me.ImageList1.Images.SetKeyName(151, "079.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(152, "080.bmp.png")
        Me.ImageList1.Images.SetKeyName(153, "080.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(154, "081.bmp.png")
        Me.ImageList1.Images.SetKeyName(155, "081.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(156, "082.bmp.png")
        Me.ImageList1.Images.SetKeyName(157, "082.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(158, "083.bmp.png")
        Me.ImageList1.Images.SetKeyName(159, "083.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(160, "084.bmp.png")
        Me.ImageList1.Images.SetKeyName(161, "084.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(162, "085.bmp.png")
        Me.ImageList1.Images.SetKeyName(163, "085.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(164, "086.bmp.png")
        Me.ImageList1.Images.SetKeyName(165, "086.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(166, "087.bmp.png")
        Me.ImageList1.Images.SetKeyName(167, "087.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(168, "088.bmp.png")
        Me.ImageList1.Images.SetKeyName(169, "088.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(170, "089.bmp.png")
        Me.ImageList1.Images.SetKeyName(171, "089.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(172, "090.bmp.png")
        Me.ImageList1.Images.SetKeyName(173, "090.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(174, "091.bmp.png")
        Me.ImageList1.Images.SetKeyName(175, "091.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(176, "092.bmp.png")
        Me.ImageList1.Images.SetKeyName(177, "092.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(178, "093.bmp.png")
        Me.ImageList1.Images.SetKeyName(179, "093.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(180, "094.bmp.png")
        Me.ImageList1.Images.SetKeyName(181, "094.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(182, "095.bmp.png")
        Me.ImageList1.Images.SetKeyName(183, "095.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(184, "096.bmp.png")
        Me.ImageList1.Images.SetKeyName(185, "096.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(186, "007.bmp.png")
        Me.ImageList1.Images.SetKeyName(187, "007.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(188, "008.bmp.png")
        Me.ImageList1.Images.SetKeyName(189, "008.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(190, "097.bmp.png")
        Me.ImageList1.Images.SetKeyName(191, "097.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(192, "098.bmp.png")
        Me.ImageList1.Images.SetKeyName(193, "098.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(194, "099.bmp.png")
        Me.ImageList1.Images.SetKeyName(195, "099.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(196, "100.bmp.png")
        Me.ImageList1.Images.SetKeyName(197, "100.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(198, "101.bmp.png")
        Me.ImageList1.Images.SetKeyName(199, "101.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(200, "102.bmp.png")
        Me.ImageList1.Images.SetKeyName(201, "102.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(202, "103.bmp.png")
        Me.ImageList1.Images.SetKeyName(203, "103.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(204, "104.bmp.png")
        Me.ImageList1.Images.SetKeyName(205, "104.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(206, "105.bmp.png")
        Me.ImageList1.Images.SetKeyName(207, "105.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(208, "106.bmp.png")
        Me.ImageList1.Images.SetKeyName(209, "106.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(210, "107.bmp.png")
        Me.ImageList1.Images.SetKeyName(211, "107.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(212, "108.bmp.png")
        Me.ImageList1.Images.SetKeyName(213, "108.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(214, "109.bmp.png")
        Me.ImageList1.Images.SetKeyName(215, "109.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(216, "110.bmp.png")
        Me.ImageList1.Images.SetKeyName(217, "110.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(218, "111.bmp.png")
        Me.ImageList1.Images.SetKeyName(219, "111.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(220, "112.bmp.png")
        Me.ImageList1.Images.SetKeyName(221, "112.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(222, "113.bmp.png")
        Me.ImageList1.Images.SetKeyName(223, "113.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(224, "114.bmp.png")
        Me.ImageList1.Images.SetKeyName(225, "114.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(226, "115.bmp.png")
        Me.ImageList1.Images.SetKeyName(227, "115.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(228, "116.bmp.png")
        Me.ImageList1.Images.SetKeyName(229, "116.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(230, "117.bmp.png")
        Me.ImageList1.Images.SetKeyName(231, "117.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(232, "118.bmp.png")
        Me.ImageList1.Images.SetKeyName(233, "118.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(234, "119.bmp.png")
        Me.ImageList1.Images.SetKeyName(235, "119.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(236, "120.bmp.png")
        Me.ImageList1.Images.SetKeyName(237, "120.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(238, "121.bmp.png")
        Me.ImageList1.Images.SetKeyName(239, "121.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(240, "122.bmp.png")
        Me.ImageList1.Images.SetKeyName(241, "122.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(242, "123.bmp.png")
        Me.ImageList1.Images.SetKeyName(243, "123.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(244, "124.bmp.png")
        Me.ImageList1.Images.SetKeyName(245, "124.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(246, "125.bmp.png")
        Me.ImageList1.Images.SetKeyName(247, "125.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(248, "126.bmp.png")
        Me.ImageList1.Images.SetKeyName(249, "126.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(250, "127.bmp.png")
        Me.ImageList1.Images.SetKeyName(251, "127.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(252, "128.bmp.png")
        Me.ImageList1.Images.SetKeyName(253, "128.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(254, "129.bmp.png")
        Me.ImageList1.Images.SetKeyName(255, "129.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(256, "130.bmp.png")
        Me.ImageList1.Images.SetKeyName(257, "130.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(258, "131.bmp.png")
        Me.ImageList1.Images.SetKeyName(259, "131.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(260, "132.bmp.png")
        Me.ImageList1.Images.SetKeyName(261, "132.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(262, "133.bmp.png")
        Me.ImageList1.Images.SetKeyName(263, "133.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(264, "134.bmp.png")
        Me.ImageList1.Images.SetKeyName(265, "134.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(266, "135.bmp.png")
        Me.ImageList1.Images.SetKeyName(267, "135.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(268, "136.bmp.png")
        Me.ImageList1.Images.SetKeyName(269, "136.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(270, "137.bmp.png")
        Me.ImageList1.Images.SetKeyName(271, "137.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(272, "138.bmp.png")
        Me.ImageList1.Images.SetKeyName(273, "138.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(274, "139.bmp.png")
        Me.ImageList1.Images.SetKeyName(275, "139.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(276, "140.bmp.png")
        Me.ImageList1.Images.SetKeyName(277, "140.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(278, "141.bmp.png")
        Me.ImageList1.Images.SetKeyName(279, "141.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(280, "142.bmp.png")
        Me.ImageList1.Images.SetKeyName(281, "142.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(282, "143.bmp.png")
        Me.ImageList1.Images.SetKeyName(283, "143.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(284, "144.bmp.png")
        Me.ImageList1.Images.SetKeyName(285, "144.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(286, "145.bmp.png")
        Me.ImageList1.Images.SetKeyName(287, "145.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(288, "146.bmp.png")
        Me.ImageList1.Images.SetKeyName(289, "146.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(290, "147.bmp.png")
        Me.ImageList1.Images.SetKeyName(291, "147.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(292, "148.bmp.png")
        Me.ImageList1.Images.SetKeyName(293, "148.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(294, "149.bmp.png")
        Me.ImageList1.Images.SetKeyName(295, "149.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(296, "150.bmp.png")
        Me.ImageList1.Images.SetKeyName(297, "150.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(298, "151.bmp.png")
        Me.ImageList1.Images.SetKeyName(299, "151.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(300, "152.bmp.png")
        Me.ImageList1.Images.SetKeyName(301, "152.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(302, "153.bmp.png")
        Me.ImageList1.Images.SetKeyName(303, "153.bmp.pngb.png")
        Me.ImageList1.Images.SetKeyName(304, "001.bmp.png")
        Me.ImageList1.Images.SetKeyName(305, "001.bmp.pngb.png")
        '
        'trac
        '
        Me.trac.Location = New System.Drawing.Point(468, 274)
        Me.trac.Name = "trac"
        Me.trac.Size = New System.Drawing.Size(104, 45)
        Me.trac.TabIndex = 11
        Me.trac.Visible = false
        '
        'tracv
        '
        Me.tracv.Location = New System.Drawing.Point(468, 358)
        Me.tracv.Name = "tracv"
        Me.tracv.Size = New System.Drawing.Size(104, 45)
        Me.tracv.TabIndex = 12
        Me.tracv.Visible = false
        '
        'listadmcr
        '
        Me.listadmcr.FormattingEnabled = True
        Me.listadmcr.Items.AddRange(New Object() {"242", "227", "225", "202", "183", "148", "225", "215", "219", "204", "165", "143", "231", "237", "202", "184", "169", "131", "116", "103", "87", "73", "63", "239", "238", "227", "217", "226", "241", "235", "166", "243", "221", "187", "183", "205", "179", "168", "109", "241", "224", "211", "190", "146", "224", "205", "192", "182", "149", "134", "214", "177", "158", "107", "81", "219", "217", "213", "220", "197", "174", "231", "200", "187", "206", "209", "189", "159", "151", "115", "227", "215", "199", "185", "151", "130", "99", "223", "193", "176", "124", "105", "79", "69", "174", "136", "134", "79", "149", "116", "68", "32", "189", "153", "151", "123", "103", "82", "201", "157", "122", "80", "58", "178", "132", "111", "123", "92", "71", "44", "128", "108", "64", "63", "37", "31", "29", "136", "83", "47", "138", "95", "74", "22", "12", "2", "9", "167", "150", "94", "3", "5", "2", "26", "4", "5", "21", "0", "2", "137", "118", "75", "202", "196", "160", "115", "94", "61", "40", "17", "14", "11", "13", "8", "160", "136", "75", "47", "24", "23", "202", "170", "134", "63", "14", "9", "11", "11", "189", "77", "38", "10", "139", "117", "71", "33", "10", "6", "173", "137", "90", "51", "22", "48", "12", "7", "116", "43", "25", "0", "36", "4", "2", "87", "58", "0", "10", "118", "116", "80", "21", "8", "123", "74", "47", "38", "15", "164", "117", "65", "33", "7", "157", "108", "33", "9", "1", "0", "0", "0", "172", "97", "62", "21", "10", "5", "136", "73", "26", "21", "6", "188", "155", "75", "39", "26", "15", "103", "74", "15", "11", "0", "0", "95", "23", "9", "20", "161", "108", "62", "31", "34", "29", "27", "15", "137", "139", "114", "55", "158", "103", "54", "112", "69", "35", "187", "183", "155", "98", "67", "158", "150", "93", "68", "126", "106", "86", "149", "125", "135", "180", "154", "143", "99", "86", "95", "179", "170", "110", "112", "197", "200", "158", "126", "228", "205", "172", "142", "118", "87", "208", "190", "158", "128", "219", "175", "157", "143", "246", "235", "221", "209", "236", "243", "232", "225", "236", "249", "251", "225", "235", "239", "251", "248", "250", "234", "245", "245", "234", "212", "186", "252", "243", "240", "225", "216", "200", "227", "216", "239", "235", "187", "235", "206", "184", "152", "140", "103", "226", "216", "231", "186", "150", "105", "85", "246", "246", "226", "214", "211", "198", "184", "162", "126", "226", "225", "221", "228", "201", "178", "160", "129", "119", "219", "175", "126", "69", "224", "204", "170", "182", "138", "111", "183", "173", "103", "127", "82", "74", "217", "222", "226", "193", "182", "138", "106", "90", "79", "57", "32", "12", "198", "174", "138", "126", "59", "250", "255", "250", "236", "201", "182", "144", "128", "73", "41", "161", "142", "115", "49", "209", "182", "157", "125", "74", "215", "191", "145", "121", "88", "50", "212", "172", "127", "114", "79", "51", "196", "149", "139", "111", "155", "108", "72", "38", "21", "0"})
        Me.listadmcr.Location = New System.Drawing.Point(670, 131)
        Me.listadmcr.Name = "listadmcr"
        Me.listadmcr.Size = New System.Drawing.Size(119, 30)
        Me.listadmcr.TabIndex = 65
        Me.listadmcr.Visible = false
        '
        'listadmcg
        '
        Me.listadmcg.FormattingEnabled = True
        Me.listadmcg.Items.AddRange(New Object() {"202", "169", "143", "102", "63", "6", "164", "120", "80", "38", "8", "3", "134", "110", "33", "0", "0", "0", "0", "0", "11", "6", "5", "149", "117", "67", "42", "196", "147", "89", "36", "188", "155", "83", "62", "91", "38", "25", "5", "224", "149", "106", "67", "12", "169", "144", "101", "79", "22", "12", "148", "102", "65", "1", "8", "162", "134", "101", "82", "35", "8", "130", "59", "30", "149", "138", "65", "13", "16", "0", "201", "175", "153", "121", "67", "46", "5", "188", "151", "119", "68", "46", "20", "11", "169", "127", "109", "50", "101", "71", "17", "14", "172", "122", "109", "70", "48", "43", "163", "111", "66", "25", "9", "189", "152", "135", "126", "88", "73", "41", "156", "143", "90", "84", "65", "56", "40", "167", "116", "88", "175", "138", "124", "84", "38", "26", "15", "199", "189", "148", "75", "52", "40", "138", "106", "84", "185", "154", "121", "149", "137", "95", "216", "220", "192", "155", "146", "116", "94", "67", "49", "30", "16", "2", "183", "167", "116", "96", "59", "37", "234", "213", "182", "142", "85", "77", "66", "44", "220", "150", "121", "88", "192", "173", "145", "131", "85", "60", "191", "160", "122", "82", "70", "138", "114", "81", "187", "171", "162", "120", "170", "138", "110", "184", "170", "104", "87", "177", "187", "170", "127", "108", "182", "153", "141", "127", "107", "210", "183", "136", "100", "41", "214", "198", "163", "144", "122", "105", "74", "59", "214", "157", "130", "115", "45", "39", "199", "148", "122", "111", "73", "210", "182", "135", "107", "88", "80", "170", "163", "132", "115", "80", "56", "175", "151", "106", "97", "189", "154", "124", "76", "77", "60", "45", "37", "167", "162", "138", "80", "177", "139", "100", "146", "119", "78", "199", "198", "173", "143", "97", "161", "151", "102", "77", "137", "117", "94", "158", "120", "135", "173", "146", "132", "94", "87", "80", "184", "162", "109", "102", "199", "192", "138", "106", "230", "203", "156", "123", "88", "66", "171", "146", "107", "77", "196", "148", "132", "113", "232", "216", "197", "178", "236", "230", "205", "198", "235", "242", "227", "184", "176", "227", "232", "211", "193", "125", "104", "99", "75", "67", "44", "207", "169", "137", "93", "39", "5", "206", "185", "148", "112", "58", "165", "111", "89", "53", "34", "23", "216", "190", "165", "103", "79", "34", "31", "243", "217", "164", "128", "171", "144", "119", "98", "69", "208", "181", "169", "172", "134", "94", "57", "27", "10", "173", "119", "58", "19", "206", "178", "120", "145", "97", "70", "181", "162", "94", "110", "58", "52", "216", "212", "208", "162", "136", "88", "62", "51", "46", "32", "20", "8", "186", "157", "108", "101", "52", "252", "255", "250", "236", "204", "186", "148", "132", "81", "43", "170", "150", "134", "62", "212", "179", "159", "111", "67", "217", "182", "131", "113", "69", "40", "223", "177", "147", "129", "90", "59", "205", "160", "148", "121", "170", "129", "88", "61", "32", "0"})
        Me.listadmcg.Location = New System.Drawing.Point(670, 178)
        Me.listadmcg.Name = "listadmcg"
        Me.listadmcg.Size = New System.Drawing.Size(119, 30)
        Me.listadmcg.TabIndex = 66
        Me.listadmcg.Visible = false
        '
        'listadmcb
        '
        Me.listadmcb.FormattingEnabled = True
        Me.listadmcb.Items.AddRange(New Object() {"199", "166", "142", "103", "72", "33", "141", "97", "73", "49", "34", "16", "152", "121", "64", "32", "18", "19", "16", "13", "30", "19", "18", "167", "130", "77", "67", "192", "164", "121", "72", "198", "166", "114", "94", "112", "72", "61", "40", "217", "160", "131", "99", "48", "188", "155", "121", "106", "65", "48", "173", "127", "96", "51", "36", "187", "165", "139", "131", "101", "73", "168", "125", "98", "189", "179", "140", "103", "91", "58", "193", "168", "147", "125", "78", "55", "24", "192", "162", "148", "84", "60", "43", "26", "182", "142", "128", "69", "140", "112", "60", "27", "210", "179", "171", "148", "135", "90", "197", "161", "136", "102", "73", "209", "199", "191", "193", "156", "150", "120", "193", "182", "135", "142", "132", "114", "101", "204", "178", "158", "200", "188", "176", "153", "110", "102", "75", "218", "219", "193", "131", "114", "106", "209", "189", "177", "221", "198", "181", "176", "176", "138", "212", "227", "209", "187", "187", "165", "146", "116", "102", "67", "38", "17", "194", "183", "136", "118", "79", "63", "240", "230", "214", "182", "136", "134", "118", "85", "223", "176", "156", "136", "197", "180", "161", "150", "105", "84", "185", "157", "125", "92", "76", "145", "116", "81", "186", "169", "155", "121", "154", "122", "94", "172", "158", "92", "87", "144", "156", "140", "87", "71", "162", "135", "113", "103", "84", "191", "166", "112", "86", "34", "180", "154", "119", "98", "74", "53", "28", "30", "166", "101", "89", "72", "28", "17", "143", "82", "51", "56", "24", "162", "112", "59", "39", "40", "42", "63", "72", "56", "50", "27", "28", "21", "9", "18", "29", "88", "47", "15", "4", "17", "32", "33", "23", "134", "120", "96", "41", "149", "112", "75", "95", "78", "42", "114", "87", "37", "32", "9", "69", "44", "15", "25", "86", "52", "41", "102", "64", "69", "88", "61", "30", "21", "23", "25", "156", "122", "70", "57", "143", "128", "84", "44", "197", "146", "107", "59", "21", "22", "42", "21", "11", "6", "120", "63", "54", "25", "130", "92", "60", "42", "137", "24", "11", "0", "158", "142", "93", "49", "9", "145", "138", "65", "45", "11", "13", "13", "0", "8", "17", "184", "139", "106", "54", "0", "14", "173", "134", "94", "48", "18", "112", "62", "51", "21", "24", "15", "193", "157", "120", "61", "16", "13", "19", "210", "140", "77", "47", "109", "64", "38", "38", "39", "185", "159", "136", "145", "114", "78", "56", "36", "27", "160", "107", "65", "25", "183", "150", "91", "123", "75", "48", "174", "162", "91", "108", "58", "49", "195", "175", "156", "102", "75", "27", "15", "20", "24", "15", "10", "9", "174", "131", "82", "69", "32", "252", "255", "246", "216", "185", "163", "121", "105", "61", "30", "161", "130", "109", "61", "194", "149", "125", "88", "49", "206", "160", "108", "85", "59", "26", "212", "165", "126", "110", "81", "53", "202", "168", "167", "135", "174", "131", "101", "66", "35", "0"})
        Me.listadmcb.Location = New System.Drawing.Point(670, 225)
        Me.listadmcb.Name = "listadmcb"
        Me.listadmcb.Size = New System.Drawing.Size(119, 30)
        Me.listadmcb.TabIndex = 68
        Me.listadmcb.Visible = false
        '
        'listadmcn
        '
        Me.listadmcn.FormattingEnabled = True
        Me.listadmcn.Items.AddRange(New Object() {"3713", "761", "760", "3712", "3328", "347", "353", "352", "351", "350", "349", "817", "3708", "3706", "3705", "3801", "666", "321", "304", "498", "816", "815", "814", "894", "893", "892", "891", "818", "957", "956", "309", "963", "3716", "962", "961", "3833", "3832", "3831", "777", "819", "3326", "899", "335", "326", "151", "3354", "3733", "3731", "3350", "150", "3689", "3688", "3687", "3803", "3685", "605", "604", "603", "602", "601", "600", "3806", "3805", "3804", "3609", "3608", "3607", "718", "917", "915", "225", "224", "152", "223", "3722", "3721", "221", "778", "3727", "316", "3726", "315", "3802", "902", "3743", "3042", "3041", "3740", "3836", "3835", "3834", "154", "211", "210", "209", "208", "3837", "327", "153", "554", "553", "552", "550", "3747", "341", "156", "340", "155", "3746", "333", "157", "794", "793", "3807", "792", "158", "791", "3840", "3839", "3838", "800", "809", "799", "798", "797", "796", "820", "162", "827", "813", "826", "825", "824", "996", "3843", "995", "3846", "3845", "3844", "159", "160", "161", "3756", "775", "3841", "3325", "3755", "334", "322", "312", "803", "336", "823", "939", "3753", "3752", "932", "931", "930", "3750", "828", "3761", "519", "518", "3760", "517", "3842", "311", "747", "3766", "807", "3765", "3811", "598", "597", "3810", "3809", "3808", "928", "927", "926", "3768", "924", "3849", "3848", "3847", "964", "959", "958", "3812", "3851", "943", "3850", "993", "992", "3814", "991", "966", "564", "563", "562", "505", "3817", "3816", "163", "3815", "561", "3813", "503", "502", "501", "500", "955", "954", "913", "912", "911", "910", "909", "3818", "369", "368", "320", "367", "319", "890", "164", "989", "988", "987", "986", "772", "3348", "3347", "3346", "3345", "895", "704", "703", "702", "701", "700", "699", "907", "906", "905", "904", "472", "471", "470", "469", "937", "936", "935", "934", "523", "3053", "3052", "3051", "524", "522", "520", "3364", "3363", "3362", "165", "3819", "166", "581", "580", "734", "733", "732", "730", "3013", "3012", "3011", "372", "371", "370", "834", "833", "832", "831", "830", "829", "613", "612", "611", "610", "3047", "3046", "3045", "167", "746", "677", "422", "3828", "420", "869", "728", "783", "782", "780", "676", "729", "680", "3829", "3822", "3821", "3820", "3852", "445", "307", "973", "444", "3078", "727", "726", "725", "972", "745", "744", "743", "742", "741", "740", "970", "947", "946", "900", "967", "3824", "3341", "3340", "608", "606", "951", "3856", "722", "721", "720", "3825", "922", "921", "920", "919", "918", "3770", "945", "402", "3776", "301", "400", "300", "3823", "3855", "3854", "3853", "3827", "977", "976", "3826", "975", "948", "754", "3771", "758", "3778", "356", "3830", "355", "3777", "3779", "3859", "3858", "3857", "3774", "950", "3064", "407", "3772", "632", "453", "452", "451", "3861", "3860", "779", "712", "739", "738", "437", "436", "435", "434", "433", "801", "898", "938", "3371", "543", "3864", "3863", "3862", "3031", "B5200", "Blanc", "3865", "Ecru", "822", "644", "642", "640", "3787", "3021", "3024", "3023", "3022", "535", "3033", "3782", "3032", "3790", "3781", "3866", "842", "841", "840", "839", "838", "3072", "648", "647", "646", "645", "844", "762", "415", "318", "414", "168", "169", "317", "413", "3799", "310"})
        Me.listadmcn.Location = New System.Drawing.Point(670, 289)
        Me.listadmcn.Name = "listadmcn"
        Me.listadmcn.Size = New System.Drawing.Size(119, 30)
        Me.listadmcn.TabIndex = 69
        Me.listadmcn.Visible = false
        '
        'ncol
        '
        Me.ncol.BackColor = System.Drawing.Color.FromArgb(CType(CType(207,Byte),Integer), CType(CType(172,Byte),Integer), CType(CType(116,Byte),Integer))
        Me.ncol.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ncol.Enabled = false
        Me.ncol.Font = New System.Drawing.Font("Calibri", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ncol.ForeColor = System.Drawing.Color.Black
        Me.ncol.Location = New System.Drawing.Point(196, 455)
        Me.ncol.Margin = New System.Windows.Forms.Padding(0)
        Me.ncol.Maximum = New Decimal(New Integer() {153, 0, 0, 0})
        Me.ncol.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.ncol.Name = "ncol"
        Me.ncol.Size = New System.Drawing.Size(43, 18)
        Me.ncol.TabIndex = 75
        Me.ncol.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ncol.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Left
        Me.ncol.Value = New Decimal(New Integer() {153, 0, 0, 0})
        '
        'AbrirToolStripMenuItem
        '
        Me.AbrirToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.AbrirToolStripMenuItem.Font = New System.Drawing.Font("Calibri", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.AbrirToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.AbrirToolStripMenuItem.Name = "AbrirToolStripMenuItem"
        Me.AbrirToolStripMenuItem.Padding = New System.Windows.Forms.Padding(0)
        Me.AbrirToolStripMenuItem.Size = New System.Drawing.Size(40, 32)
        Me.AbrirToolStripMenuItem.Text = "Open"
        Me.AbrirToolStripMenuItem.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'GuardarToolStripMenuItem
        '
        Me.GuardarToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.GuardarToolStripMenuItem.Enabled = false
        Me.GuardarToolStripMenuItem.Font = New System.Drawing.Font("Calibri", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.GuardarToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.GuardarToolStripMenuItem.Name = "GuardarToolStripMenuItem"
        Me.GuardarToolStripMenuItem.Padding = New System.Windows.Forms.Padding(0)
        Me.GuardarToolStripMenuItem.Size = New System.Drawing.Size(36, 32)
        Me.GuardarToolStripMenuItem.Text = "Save"
        Me.GuardarToolStripMenuItem.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'SalirToolStripMenuItem
        '
        Me.SalirToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.SalirToolStripMenuItem.Font = New System.Drawing.Font("Calibri", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.SalirToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.SalirToolStripMenuItem.Name = "SalirToolStripMenuItem"
        Me.SalirToolStripMenuItem.Padding = New System.Windows.Forms.Padding(0)
        Me.SalirToolStripMenuItem.Size = New System.Drawing.Size(30, 32)
        Me.SalirToolStripMenuItem.Text = "Exit"
        Me.SalirToolStripMenuItem.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'CalcularToolStripMenuItem
        '
        Me.CalcularToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.CalcularToolStripMenuItem.Enabled = false
        Me.CalcularToolStripMenuItem.Font = New System.Drawing.Font("Calibri", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.CalcularToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.CalcularToolStripMenuItem.Name = "CalcularToolStripMenuItem"
        Me.CalcularToolStripMenuItem.Padding = New System.Windows.Forms.Padding(0)
        Me.CalcularToolStripMenuItem.Size = New System.Drawing.Size(62, 32)
        Me.CalcularToolStripMenuItem.Text = "Calculate"
        Me.CalcularToolStripMenuItem.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AutoSize = false
        Me.MenuStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(221,Byte),Integer), CType(CType(166,Byte),Integer), CType(CType(112,Byte),Integer))
        Me.MenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.MenuStrip1.GripMargin = New System.Windows.Forms.Padding(0)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AbrirToolStripMenuItem, Me.GuardarToolStripMenuItem, Me.SalirToolStripMenuItem, Me.CalcularToolStripMenuItem, Me.ToolStripMenuItem1})
        Me.MenuStrip1.Location = New System.Drawing.Point(30, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(0)
        Me.MenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.MenuStrip1.Size = New System.Drawing.Size(420, 32)
        Me.MenuStrip1.Stretch = false
        Me.MenuStrip1.TabIndex = 82
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripMenuItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AjudaToolStripMenuItem, Me.LicençaToolStripMenuItem, Me.ComprarToolStripMenuItem})
        Me.ToolStripMenuItem1.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Bold)
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(24, 32)
        Me.ToolStripMenuItem1.Text = "?"
        Me.ToolStripMenuItem1.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'AjudaToolStripMenuItem
        '
        Me.AjudaToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9!)
        Me.AjudaToolStripMenuItem.Name = "AjudaToolStripMenuItem"
        Me.AjudaToolStripMenuItem.Size = New System.Drawing.Size(113, 22)
        Me.AjudaToolStripMenuItem.Text = "Help"
        '
        'LicençaToolStripMenuItem
        '
        Me.LicençaToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9!)
        Me.LicençaToolStripMenuItem.Name = "LicençaToolStripMenuItem"
        Me.LicençaToolStripMenuItem.Size = New System.Drawing.Size(113, 22)
        Me.LicençaToolStripMenuItem.Text = "License"
        '
        'ComprarToolStripMenuItem
        '
        Me.ComprarToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9!)
        Me.ComprarToolStripMenuItem.Name = "ComprarToolStripMenuItem"
        Me.ComprarToolStripMenuItem.Size = New System.Drawing.Size(113, 22)
        Me.ComprarToolStripMenuItem.Text = "Buy"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.TextBox1)
        Me.Panel1.Controls.Add(Me.TextBox2)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.PictureBox9)
        Me.Panel1.Controls.Add(Me.PictureBox2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(30, 32)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(420, 418)
        Me.Panel1.TabIndex = 84
        '
        'Label1
        '
        Me.Label1.AutoSize = true
        Me.Label1.Font = New System.Drawing.Font("Arial Black", 200.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label1.Location = New System.Drawing.Point(276, 290)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(1033, 377)
        Me.Label1.TabIndex = 89
        Me.Label1.Text = "DEMO"
        Me.Label1.Visible = false
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(265, 181)
        Me.TextBox1.Multiline = true
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(167, 95)
        Me.TextBox1.TabIndex = 88
        Me.TextBox1.Text = resources.GetString("TextBox1.Text")
        Me.TextBox1.Visible = false
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(77, 276)
        Me.TextBox2.Multiline = true
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(167, 95)
        Me.TextBox2.TabIndex = 87
        Me.TextBox2.Text = "Punto Cruz Express 1.0 Demo version" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "© Evrira 2015"
        Me.TextBox2.Visible = false
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.PictureBox5)
        Me.Panel2.Location = New System.Drawing.Point(33, 54)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(200, 200)
        Me.Panel2.TabIndex = 83
        Me.Panel2.Visible = false
        '
        'PictureBox5
        '
        Me.PictureBox5.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(100, 100)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox5.TabIndex = 83
        Me.PictureBox5.TabStop = false
        '
        'PictureBox9
        '
        Me.PictureBox9.BackColor = System.Drawing.SystemColors.ControlDark
        Me.PictureBox9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox9.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(420, 418)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox9.TabIndex = 81
        Me.PictureBox9.TabStop = false
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(244, 259)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox2.TabIndex = 80
        Me.PictureBox2.TabStop = false
        Me.PictureBox2.Visible = false
        '
        'Label2
        '
        Me.Label2.AutoSize = true
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label2.Location = New System.Drawing.Point(33, 341)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(0, 17)
        Me.Label2.TabIndex = 85
        Me.Label2.Visible = false
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = true
        Me.CheckBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(221,Byte),Integer), CType(CType(166,Byte),Integer), CType(CType(112,Byte),Integer))
        Me.CheckBox1.BackgroundImage = My.Resources.Resources.check
        Me.CheckBox1.Enabled = false
        Me.CheckBox1.Font = New System.Drawing.Font("Calibri", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.CheckBox1.ForeColor = System.Drawing.Color.Black
        Me.CheckBox1.Location = New System.Drawing.Point(33, 454)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(51, 18)
        Me.CheckBox1.TabIndex = 86
        Me.CheckBox1.Text = "Lens"
        Me.CheckBox1.UseVisualStyleBackColor = false
        '
        'Label3
        '
        Me.Label3.AutoSize = true
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(207,Byte),Integer), CType(CType(172,Byte),Integer), CType(CType(116,Byte),Integer))
        Me.Label3.Font = New System.Drawing.Font("Calibri", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Image = CType(resources.GetObject("Label3.Image"),System.Drawing.Image)
        Me.Label3.Location = New System.Drawing.Point(242, 455)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 14)
        Me.Label3.TabIndex = 76
        Me.Label3.Text = "Colors"
        '
        'PictureBox17
        '
        Me.PictureBox17.Image = CType(resources.GetObject("PictureBox17.Image"),System.Drawing.Image)
        Me.PictureBox17.Location = New System.Drawing.Point(747, 340)
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.Size = New System.Drawing.Size(33, 28)
        Me.PictureBox17.TabIndex = 74
        Me.PictureBox17.TabStop = false
        Me.PictureBox17.Visible = false
        '
        'PictureBox7
        '
        Me.PictureBox7.BackColor = System.Drawing.Color.White
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"),System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(689, 340)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(31, 28)
        Me.PictureBox7.TabIndex = 70
        Me.PictureBox7.TabStop = false
        Me.PictureBox7.Visible = false
        '
        'PictureBox11
        '
        Me.PictureBox11.Location = New System.Drawing.Point(654, 395)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(100, 50)
        Me.PictureBox11.TabIndex = 10
        Me.PictureBox11.TabStop = false
        Me.PictureBox11.Visible = false
        '
        'PictureBox4
        '
        Me.PictureBox4.Location = New System.Drawing.Point(541, 178)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(100, 50)
        Me.PictureBox4.TabIndex = 7
        Me.PictureBox4.TabStop = false
        Me.PictureBox4.Visible = false
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(457, 418)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(100, 50)
        Me.PictureBox1.TabIndex = 5
        Me.PictureBox1.TabStop = false
        Me.PictureBox1.Visible = false
        '
        'PictureBox3
        '
        Me.PictureBox3.Location = New System.Drawing.Point(399, 178)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(100, 50)
        Me.PictureBox3.TabIndex = 1
        Me.PictureBox3.TabStop = false
        Me.PictureBox3.Visible = false
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(221,Byte),Integer), CType(CType(166,Byte),Integer), CType(CType(112,Byte),Integer))
        Me.BackgroundImage = My.Resources.Resources.Fondo3
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(480, 480)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ncol)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.PictureBox17)
        Me.Controls.Add(Me.PictureBox7)
        Me.Controls.Add(Me.listadmcn)
        Me.Controls.Add(Me.listadmcb)
        Me.Controls.Add(Me.listadmcg)
        Me.Controls.Add(Me.listadmcr)
        Me.Controls.Add(Me.tracv)
        Me.Controls.Add(Me.trac)
        Me.Controls.Add(Me.PictureBox11)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.PictureBox3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(480, 480)
        Me.Name = "Form1"
        Me.Padding = New System.Windows.Forms.Padding(30, 0, 30, 30)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        CType(Me.trac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tracv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ncol, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(false)
        Me.MenuStrip1.PerformLayout
        Me.Panel1.ResumeLayout(false)
        Me.Panel1.PerformLayout
        Me.Panel2.ResumeLayout(false)
        Me.Panel2.PerformLayout
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub

    Friend WithEvents Abrir As OpenFileDialog
    Friend WithEvents guardar As SaveFileDialog
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents ListBox1 As ListBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents PictureBox4 As PictureBox
    Friend WithEvents ImageList1 As ImageList
    Friend WithEvents PictureBox11 As PictureBox
    Friend WithEvents trac As TrackBar
    Friend WithEvents tracv As TrackBar
    Friend WithEvents listadmcr As ListBox
    Friend WithEvents listadmcg As ListBox
    Friend WithEvents listadmcb As ListBox
    Friend WithEvents listadmcn As ListBox
    Friend WithEvents PictureBox7 As PictureBox
    Friend WithEvents PictureBox17 As PictureBox
    Friend WithEvents ncol As NumericUpDown
    Friend WithEvents Label3 As Label
    Friend WithEvents AbrirToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents GuardarToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SalirToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CalcularToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents Panel1 As Panel
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents PictureBox9 As PictureBox
    Friend WithEvents Label2 As Label
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents Panel2 As Panel
    Friend WithEvents PictureBox5 As PictureBox
    Friend WithEvents ToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents AjudaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents LicençaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ComprarToolStripMenuItem As ToolStripMenuItem
End Class
