<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPatientInfo
    Inherits DevComponents.DotNetBar.OfficeForm

    'Windows 폼 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer


    '참고: 다음 프로시저는 Windows 폼 디자이너에 필요합니다.
    '수정하려면 Windows 폼 디자이너를 사용하십시오.  
    '코드 편집기로는 수정하지 마십시오.

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim EnhancedRowHeaderRenderer1 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer2 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer4 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim FocusIndicatorRenderer3 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer3 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedScrollBarRenderer4 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPatientInfo))
        Me.UserResizeControl1 = New UserResizeControl.UserResizeControl()
        Me.sprInfo = New FarPoint.Win.Spread.FpSpread()
        Me.sprInfo_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.rtxtForm = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.ctmsScreen = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.화면저장ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.화면초기화ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.sprInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprInfo_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctmsScreen.SuspendLayout()
        Me.SuspendLayout()
        '
        'EnhancedRowHeaderRenderer1
        '
        EnhancedRowHeaderRenderer1.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer1.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer1.Name = "EnhancedRowHeaderRenderer1"
        EnhancedRowHeaderRenderer1.PictureZoomEffect = False
        EnhancedRowHeaderRenderer1.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer1.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer1.ZoomFactor = 1.0!
        '
        'EnhancedRowHeaderRenderer2
        '
        EnhancedRowHeaderRenderer2.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer2.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer2.Name = "EnhancedRowHeaderRenderer2"
        EnhancedRowHeaderRenderer2.PictureZoomEffect = False
        EnhancedRowHeaderRenderer2.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer2.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer2.ZoomFactor = 1.0!
        '
        'EnhancedRowHeaderRenderer4
        '
        EnhancedRowHeaderRenderer4.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer4.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer4.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer4.Name = "EnhancedRowHeaderRenderer4"
        EnhancedRowHeaderRenderer4.PictureZoomEffect = False
        EnhancedRowHeaderRenderer4.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer4.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer4.ZoomFactor = 1.0!
        '
        'UserResizeControl1
        '
        Me.UserResizeControl1._Combobox_DropDownWidth = False
        Me.UserResizeControl1._MaxLength_Replace_ToByte = False
        Me.UserResizeControl1._SelectAllOption = False
        Me.UserResizeControl1._Spread_DropDownWidth = False
        Me.UserResizeControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserResizeControl1.Enabled = False
        Me.UserResizeControl1.Location = New System.Drawing.Point(0, 0)
        Me.UserResizeControl1.Name = "UserResizeControl1"
        Me.UserResizeControl1.Parent_Form = Me
        Me.UserResizeControl1.Size = New System.Drawing.Size(670, 239)
        Me.UserResizeControl1.TabIndex = 1
        Me.UserResizeControl1.TabStop = False
        Me.UserResizeControl1.TopLevelSize = New System.Drawing.Size(670, 239)
        Me.UserResizeControl1.UseCtrlResize = True
        '
        'sprInfo
        '
        Me.sprInfo.AccessibleDescription = "FpSpread1, Sheet1, Row 0, Column 0, "
        Me.sprInfo.ContextMenuStrip = Me.ctmsScreen
        Me.sprInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprInfo.FocusRenderer = FocusIndicatorRenderer3
        Me.sprInfo.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        '
        '
        '
        Me.sprInfo.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprInfo.HorizontalScrollBar.Name = ""
        Me.sprInfo.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer3
        Me.sprInfo.HorizontalScrollBar.TabIndex = 19
        Me.sprInfo.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.sprInfo.Location = New System.Drawing.Point(0, 0)
        Me.sprInfo.Name = "sprInfo"
        Me.sprInfo.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprInfo_Sheet1})
        Me.sprInfo.Size = New System.Drawing.Size(670, 239)
        Me.sprInfo.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.sprInfo.TabIndex = 1
        '
        '
        '
        Me.sprInfo.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprInfo.VerticalScrollBar.Name = ""
        Me.sprInfo.VerticalScrollBar.Renderer = EnhancedScrollBarRenderer4
        Me.sprInfo.VerticalScrollBar.TabIndex = 20
        '
        'sprInfo_Sheet1
        '
        Me.sprInfo_Sheet1.Reset()
        Me.sprInfo_Sheet1.SheetName = "Sheet1"
        '
        'Formulas and custom names must be loaded with R1C1 reference style
        '
        Me.sprInfo_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprInfo_Sheet1.ColumnCount = 4
        Me.sprInfo_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprInfo_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprInfo_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.sprInfo_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprInfo_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprInfo_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprInfo_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprInfo_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprInfo_Sheet1.ColumnHeader.Cells.Get(0, 0).ForeColor = System.Drawing.Color.Blue
        Me.sprInfo_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "이름"
        Me.sprInfo_Sheet1.ColumnHeader.Cells.Get(0, 1).ForeColor = System.Drawing.Color.Blue
        Me.sprInfo_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "항목1"
        Me.sprInfo_Sheet1.ColumnHeader.Cells.Get(0, 2).ForeColor = System.Drawing.Color.Blue
        Me.sprInfo_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "항목2"
        Me.sprInfo_Sheet1.ColumnHeader.Cells.Get(0, 3).ForeColor = System.Drawing.Color.Blue
        Me.sprInfo_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "항목3"
        Me.sprInfo_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprInfo_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprInfo_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.sprInfo_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprInfo_Sheet1.ColumnHeader.Rows.Get(0).Height = 26.0!
        Me.sprInfo_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprInfo_Sheet1.Columns.Get(0).Label = "이름"
        Me.sprInfo_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInfo_Sheet1.Columns.Get(0).Width = 200.0!
        Me.sprInfo_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprInfo_Sheet1.Columns.Get(1).Label = "항목1"
        Me.sprInfo_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInfo_Sheet1.Columns.Get(1).Width = 150.0!
        Me.sprInfo_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprInfo_Sheet1.Columns.Get(2).Label = "항목2"
        Me.sprInfo_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInfo_Sheet1.Columns.Get(2).Width = 150.0!
        Me.sprInfo_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprInfo_Sheet1.Columns.Get(3).Label = "항목3"
        Me.sprInfo_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInfo_Sheet1.Columns.Get(3).Width = 150.0!
        Me.sprInfo_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprInfo_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprInfo_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.sprInfo_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprInfo_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprInfo_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprInfo_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprInfo_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprInfo_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.sprInfo_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer4
        Me.sprInfo_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprInfo_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprInfo_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprInfo_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprInfo_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprInfo_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprInfo_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.sprInfo_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprInfo_Sheet1.RowHeader.Visible = False
        Me.sprInfo_Sheet1.Rows.Get(0).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(1).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(2).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(3).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(4).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(5).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(6).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(7).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(8).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(9).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(10).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(11).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(12).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(13).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(14).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(15).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(16).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(17).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(18).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(19).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(20).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(21).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(22).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(23).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(24).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(25).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(26).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(27).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(28).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(29).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(30).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(31).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(32).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(33).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(34).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(35).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(36).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(37).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(38).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(39).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(40).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(41).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(42).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(43).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(44).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(45).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(46).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(47).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(48).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(49).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(50).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(51).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(52).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(53).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(54).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(55).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(56).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(57).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(58).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(59).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(60).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(61).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(62).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(63).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(64).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(65).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(66).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(67).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(68).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(69).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(70).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(71).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(72).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(73).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(74).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(75).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(76).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(77).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(78).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(79).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(80).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(81).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(82).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(83).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(84).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(85).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(86).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(87).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(88).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(89).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(90).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(91).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(92).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(93).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(94).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(95).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(96).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(97).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(98).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(99).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(100).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(101).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(102).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(103).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(104).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(105).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(106).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(107).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(108).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(109).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(110).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(111).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(112).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(113).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(114).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(115).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(116).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(117).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(118).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(119).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(120).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(121).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(122).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(123).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(124).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(125).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(126).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(127).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(128).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(129).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(130).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(131).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(132).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(133).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(134).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(135).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(136).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(137).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(138).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(139).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(140).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(141).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(142).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(143).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(144).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(145).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(146).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(147).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(148).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(149).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(150).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(151).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(152).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(153).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(154).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(155).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(156).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(157).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(158).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(159).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(160).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(161).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(162).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(163).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(164).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(165).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(166).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(167).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(168).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(169).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(170).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(171).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(172).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(173).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(174).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(175).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(176).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(177).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(178).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(179).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(180).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(181).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(182).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(183).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(184).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(185).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(186).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(187).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(188).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(189).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(190).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(191).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(192).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(193).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(194).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(195).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(196).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(197).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(198).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(199).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(200).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(201).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(202).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(203).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(204).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(205).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(206).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(207).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(208).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(209).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(210).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(211).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(212).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(213).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(214).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(215).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(216).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(217).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(218).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(219).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(220).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(221).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(222).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(223).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(224).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(225).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(226).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(227).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(228).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(229).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(230).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(231).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(232).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(233).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(234).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(235).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(236).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(237).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(238).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(239).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(240).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(241).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(242).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(243).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(244).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(245).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(246).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(247).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(248).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(249).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(250).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(251).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(252).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(253).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(254).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(255).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(256).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(257).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(258).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(259).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(260).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(261).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(262).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(263).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(264).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(265).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(266).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(267).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(268).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(269).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(270).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(271).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(272).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(273).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(274).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(275).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(276).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(277).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(278).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(279).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(280).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(281).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(282).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(283).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(284).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(285).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(286).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(287).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(288).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(289).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(290).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(291).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(292).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(293).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(294).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(295).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(296).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(297).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(298).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(299).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(300).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(301).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(302).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(303).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(304).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(305).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(306).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(307).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(308).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(309).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(310).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(311).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(312).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(313).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(314).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(315).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(316).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(317).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(318).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(319).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(320).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(321).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(322).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(323).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(324).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(325).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(326).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(327).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(328).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(329).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(330).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(331).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(332).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(333).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(334).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(335).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(336).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(337).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(338).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(339).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(340).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(341).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(342).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(343).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(344).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(345).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(346).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(347).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(348).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(349).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(350).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(351).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(352).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(353).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(354).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(355).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(356).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(357).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(358).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(359).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(360).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(361).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(362).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(363).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(364).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(365).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(366).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(367).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(368).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(369).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(370).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(371).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(372).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(373).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(374).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(375).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(376).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(377).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(378).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(379).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(380).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(381).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(382).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(383).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(384).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(385).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(386).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(387).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(388).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(389).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(390).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(391).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(392).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(393).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(394).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(395).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(396).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(397).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(398).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(399).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(400).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(401).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(402).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(403).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(404).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(405).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(406).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(407).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(408).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(409).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(410).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(411).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(412).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(413).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(414).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(415).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(416).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(417).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(418).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(419).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(420).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(421).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(422).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(423).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(424).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(425).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(426).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(427).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(428).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(429).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(430).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(431).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(432).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(433).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(434).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(435).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(436).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(437).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(438).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(439).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(440).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(441).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(442).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(443).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(444).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(445).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(446).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(447).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(448).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(449).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(450).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(451).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(452).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(453).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(454).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(455).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(456).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(457).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(458).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(459).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(460).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(461).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(462).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(463).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(464).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(465).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(466).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(467).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(468).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(469).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(470).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(471).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(472).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(473).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(474).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(475).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(476).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(477).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(478).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(479).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(480).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(481).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(482).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(483).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(484).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(485).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(486).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(487).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(488).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(489).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(490).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(491).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(492).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(493).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(494).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(495).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(496).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(497).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(498).Height = 25.0!
        Me.sprInfo_Sheet1.Rows.Get(499).Height = 25.0!
        Me.sprInfo_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprInfo_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprInfo_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprInfo_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprInfo_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.sprInfo_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprInfo_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'rtxtForm
        '
        '
        '
        '
        Me.rtxtForm.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.rtxtForm.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rtxtForm.Location = New System.Drawing.Point(350, 75)
        Me.rtxtForm.Name = "rtxtForm"
        Me.rtxtForm.Rtf = "{\rtf1\ansi\deff0\nouicompat{\fonttbl{\f0\fnil\fcharset129 \'b1\'bc\'b8\'b2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "{\*\generator Riched20 10.0.19041}\viewkind4\uc1 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\pard\f0\fs18\lang1042 RichTextBoxEx1\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.rtxtForm.Size = New System.Drawing.Size(105, 129)
        Me.rtxtForm.TabIndex = 2
        Me.rtxtForm.Text = "RichTextBoxEx1"
        Me.rtxtForm.Visible = False
        '
        'ctmsScreen
        '
        Me.ctmsScreen.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.화면저장ToolStripMenuItem, Me.화면초기화ToolStripMenuItem})
        Me.ctmsScreen.Name = "ctmsScreen"
        Me.ctmsScreen.Size = New System.Drawing.Size(135, 48)
        '
        '화면저장ToolStripMenuItem
        '
        Me.화면저장ToolStripMenuItem.Name = "화면저장ToolStripMenuItem"
        Me.화면저장ToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.화면저장ToolStripMenuItem.Text = "화면저장"
        '
        '화면초기화ToolStripMenuItem
        '
        Me.화면초기화ToolStripMenuItem.Name = "화면초기화ToolStripMenuItem"
        Me.화면초기화ToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.화면초기화ToolStripMenuItem.Text = "화면초기화"
        '
        'FrmPatientInfo
        '
        Me.ClientSize = New System.Drawing.Size(670, 239)
        Me.Controls.Add(Me.rtxtForm)
        Me.Controls.Add(Me.sprInfo)
        Me.Controls.Add(Me.UserResizeControl1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(2500, 1500)
        Me.Name = "FrmPatientInfo"
        Me.Opacity = 0.8R
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "환자별 특정 정보"
        Me.TopMost = True
        CType(Me.sprInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprInfo_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctmsScreen.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents UserResizeControl1 As UserResizeControl.UserResizeControl
    Friend WithEvents sprInfo As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprInfo_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents rtxtForm As DevComponents.DotNetBar.Controls.RichTextBoxEx
    Friend WithEvents ctmsScreen As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 화면저장ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 화면초기화ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
