<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPatientInfobase
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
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

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim FlatFocusIndicatorRenderer1 As FarPoint.Win.Spread.FlatFocusIndicatorRenderer = New FarPoint.Win.Spread.FlatFocusIndicatorRenderer()
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim FlatScrollBarRenderer3 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer4 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim TextCellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType10 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType11 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType12 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ColorPickerCellType1 As FarPoint.Win.Spread.CellType.ColorPickerCellType = New FarPoint.Win.Spread.CellType.ColorPickerCellType()
        Dim ColorPickerCellType2 As FarPoint.Win.Spread.CellType.ColorPickerCellType = New FarPoint.Win.Spread.CellType.ColorPickerCellType()
        Dim FlatScrollBarRenderer5 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer6 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim TextCellType13 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType14 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType15 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType16 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ColorPickerCellType3 As FarPoint.Win.Spread.CellType.ColorPickerCellType = New FarPoint.Win.Spread.CellType.ColorPickerCellType()
        Dim ColorPickerCellType4 As FarPoint.Win.Spread.CellType.ColorPickerCellType = New FarPoint.Win.Spread.CellType.ColorPickerCellType()
        Dim FlatScrollBarRenderer7 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer8 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim TextCellType17 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType18 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType19 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType20 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ColorPickerCellType5 As FarPoint.Win.Spread.CellType.ColorPickerCellType = New FarPoint.Win.Spread.CellType.ColorPickerCellType()
        Dim ColorPickerCellType6 As FarPoint.Win.Spread.CellType.ColorPickerCellType = New FarPoint.Win.Spread.CellType.ColorPickerCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPatientInfobase))
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.btn_mExit = New DevComponents.DotNetBar.ButtonX()
        Me.btn_mCancel = New DevComponents.DotNetBar.ButtonX()
        Me.btn_mDelete = New DevComponents.DotNetBar.ButtonX()
        Me.btnSave = New DevComponents.DotNetBar.ButtonX()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.sprList = New FarPoint.Win.Spread.FpSpread()
        Me.sprList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.stabMain = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTabControlPanel1 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.cmbAttrType1 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbAttr1 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.sprAttr1 = New FarPoint.Win.Spread.FpSpread()
        Me.sprAttr1_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.SuperTabItem1 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel3 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.cmbAttrType3 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbAttr3 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.SuperTabItem3 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel2 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.cmbAttrType2 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbAttr2 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.SuperTabItem2 = New DevComponents.DotNetBar.SuperTabItem()
        Me.rtxtForm = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.cmbForm = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txtName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cmbType = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txt_Seq = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.sprAttr2 = New FarPoint.Win.Spread.FpSpread()
        Me.sprAttr2_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sprAttr3 = New FarPoint.Win.Spread.FpSpread()
        Me.sprAttr3_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.PanelEx1.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx3.SuspendLayout()
        CType(Me.stabMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.stabMain.SuspendLayout()
        Me.SuperTabControlPanel1.SuspendLayout()
        CType(Me.sprAttr1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprAttr1_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControlPanel3.SuspendLayout()
        Me.SuperTabControlPanel2.SuspendLayout()
        CType(Me.sprAttr2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprAttr2_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprAttr3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprAttr3_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.btn_mExit)
        Me.PanelEx1.Controls.Add(Me.btn_mCancel)
        Me.PanelEx1.Controls.Add(Me.btn_mDelete)
        Me.PanelEx1.Controls.Add(Me.btnSave)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1069, 50)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 0
        '
        'btn_mExit
        '
        Me.btn_mExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_mExit.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn_mExit.Location = New System.Drawing.Point(984, 8)
        Me.btn_mExit.Name = "btn_mExit"
        Me.btn_mExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btn_mExit.Size = New System.Drawing.Size(82, 36)
        Me.btn_mExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn_mExit.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF011)
        Me.btn_mExit.SymbolColor = System.Drawing.Color.Red
        Me.btn_mExit.SymbolSize = 15.0!
        Me.btn_mExit.TabIndex = 0
        Me.btn_mExit.Text = "종료"
        '
        'btn_mCancel
        '
        Me.btn_mCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_mCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn_mCancel.Location = New System.Drawing.Point(900, 8)
        Me.btn_mCancel.Name = "btn_mCancel"
        Me.btn_mCancel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btn_mCancel.Size = New System.Drawing.Size(82, 36)
        Me.btn_mCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn_mCancel.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF01E)
        Me.btn_mCancel.SymbolSize = 15.0!
        Me.btn_mCancel.TabIndex = 0
        Me.btn_mCancel.Text = "취소"
        '
        'btn_mDelete
        '
        Me.btn_mDelete.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_mDelete.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn_mDelete.Location = New System.Drawing.Point(816, 8)
        Me.btn_mDelete.Name = "btn_mDelete"
        Me.btn_mDelete.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btn_mDelete.Size = New System.Drawing.Size(82, 36)
        Me.btn_mDelete.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn_mDelete.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF014)
        Me.btn_mDelete.SymbolSize = 15.0!
        Me.btn_mDelete.TabIndex = 0
        Me.btn_mDelete.Text = "삭제"
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSave.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnSave.Location = New System.Drawing.Point(732, 8)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnSave.Size = New System.Drawing.Size(82, 36)
        Me.btnSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnSave.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF0C7)
        Me.btnSave.SymbolSize = 15.0!
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "저장"
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx2.Controls.Add(Me.sprList)
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx2.Location = New System.Drawing.Point(0, 50)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(494, 551)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 4
        Me.PanelEx2.Text = "PanelEx2"
        '
        'sprList
        '
        Me.sprList.AccessibleDescription = "sprList, Sheet1, Row 0, Column 0, "
        Me.sprList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprList.FocusRenderer = FlatFocusIndicatorRenderer1
        '
        'sprList.HorizontalScrollBar
        '
        Me.sprList.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprList.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprList.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.sprList.HorizontalScrollBar.TabIndex = 5
        Me.sprList.Location = New System.Drawing.Point(0, 0)
        Me.sprList.Name = "sprList"
        Me.sprList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprList_Sheet1})
        Me.sprList.Size = New System.Drawing.Size(494, 551)
        Me.sprList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprList.TabIndex = 77
        '
        'sprList.VerticalScrollBar
        '
        Me.sprList.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprList.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprList.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        Me.sprList.VerticalScrollBar.TabIndex = 6
        '
        'sprList_Sheet1
        '
        Me.sprList_Sheet1.Reset()
        Me.sprList_Sheet1.SheetName = "Sheet1"
        Me.sprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList_Sheet1.ColumnCount = 13
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "순번"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "형식"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "이름"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "폼(테이블)"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "폼이름"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "항목1"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "항목2"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "항목3"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "타입1"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "타입2"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "타입3"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "TYPE"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "FORM"
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.sprList_Sheet1.Columns.Get(0).CellType = TextCellType1
        Me.sprList_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(0).Label = "순번"
        Me.sprList_Sheet1.Columns.Get(0).Locked = True
        Me.sprList_Sheet1.Columns.Get(0).Tag = "순번"
        Me.sprList_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(0).Width = 50.0!
        Me.sprList_Sheet1.Columns.Get(1).CellType = TextCellType2
        Me.sprList_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(1).Label = "형식"
        Me.sprList_Sheet1.Columns.Get(1).Locked = True
        Me.sprList_Sheet1.Columns.Get(1).Tag = "형식"
        Me.sprList_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(1).Width = 80.0!
        Me.sprList_Sheet1.Columns.Get(2).CellType = TextCellType3
        Me.sprList_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(2).Label = "이름"
        Me.sprList_Sheet1.Columns.Get(2).Locked = True
        Me.sprList_Sheet1.Columns.Get(2).Tag = "이름"
        Me.sprList_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(2).Width = 150.0!
        Me.sprList_Sheet1.Columns.Get(3).CellType = TextCellType4
        Me.sprList_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(3).Label = "폼(테이블)"
        Me.sprList_Sheet1.Columns.Get(3).Locked = True
        Me.sprList_Sheet1.Columns.Get(3).Tag = "폼(테이블)"
        Me.sprList_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(3).Width = 100.0!
        Me.sprList_Sheet1.Columns.Get(4).CellType = TextCellType5
        Me.sprList_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(4).Label = "폼이름"
        Me.sprList_Sheet1.Columns.Get(4).Locked = True
        Me.sprList_Sheet1.Columns.Get(4).Tag = "폼이름"
        Me.sprList_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(4).Width = 120.0!
        Me.sprList_Sheet1.Columns.Get(5).CellType = TextCellType6
        Me.sprList_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(5).Label = "항목1"
        Me.sprList_Sheet1.Columns.Get(5).Locked = True
        Me.sprList_Sheet1.Columns.Get(5).Tag = "항목1"
        Me.sprList_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(6).CellType = TextCellType7
        Me.sprList_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(6).Label = "항목2"
        Me.sprList_Sheet1.Columns.Get(6).Locked = True
        Me.sprList_Sheet1.Columns.Get(6).Tag = "항목2"
        Me.sprList_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(7).Label = "항목3"
        Me.sprList_Sheet1.Columns.Get(7).Tag = "항목3"
        Me.sprList_Sheet1.Columns.Get(8).Label = "타입1"
        Me.sprList_Sheet1.Columns.Get(8).Tag = "타입1"
        Me.sprList_Sheet1.Columns.Get(9).Label = "타입2"
        Me.sprList_Sheet1.Columns.Get(9).Tag = "타입2"
        Me.sprList_Sheet1.Columns.Get(10).Label = "타입3"
        Me.sprList_Sheet1.Columns.Get(10).Tag = "타입3"
        Me.sprList_Sheet1.Columns.Get(11).Label = "TYPE"
        Me.sprList_Sheet1.Columns.Get(11).Tag = "type"
        Me.sprList_Sheet1.Columns.Get(12).CellType = TextCellType8
        Me.sprList_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(12).Label = "FORM"
        Me.sprList_Sheet1.Columns.Get(12).Locked = True
        Me.sprList_Sheet1.Columns.Get(12).Tag = "form"
        Me.sprList_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprList_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.sprList_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprList_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.sprList_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.RowMode
        Me.sprList_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprList_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprList_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.sprList_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.sprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx3.Controls.Add(Me.stabMain)
        Me.PanelEx3.Controls.Add(Me.rtxtForm)
        Me.PanelEx3.Controls.Add(Me.cmbForm)
        Me.PanelEx3.Controls.Add(Me.txtName)
        Me.PanelEx3.Controls.Add(Me.cmbType)
        Me.PanelEx3.Controls.Add(Me.txt_Seq)
        Me.PanelEx3.Controls.Add(Me.LabelX3)
        Me.PanelEx3.Controls.Add(Me.LabelX2)
        Me.PanelEx3.Controls.Add(Me.LabelX1)
        Me.PanelEx3.Controls.Add(Me.LabelX5)
        Me.PanelEx3.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx3.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelEx3.Location = New System.Drawing.Point(494, 50)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(575, 551)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx3.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 8
        '
        'stabMain
        '
        '
        '
        '
        '
        '
        '
        Me.stabMain.ControlBox.CloseBox.Name = ""
        '
        '
        '
        Me.stabMain.ControlBox.MenuBox.Name = ""
        Me.stabMain.ControlBox.Name = ""
        Me.stabMain.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.stabMain.ControlBox.MenuBox, Me.stabMain.ControlBox.CloseBox})
        Me.stabMain.Controls.Add(Me.SuperTabControlPanel3)
        Me.stabMain.Controls.Add(Me.SuperTabControlPanel2)
        Me.stabMain.Controls.Add(Me.SuperTabControlPanel1)
        Me.stabMain.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.stabMain.Location = New System.Drawing.Point(0, 141)
        Me.stabMain.Name = "stabMain"
        Me.stabMain.ReorderTabsEnabled = True
        Me.stabMain.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.stabMain.SelectedTabIndex = 2
        Me.stabMain.Size = New System.Drawing.Size(575, 410)
        Me.stabMain.TabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.stabMain.TabIndex = 69
        Me.stabMain.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabItem1, Me.SuperTabItem2, Me.SuperTabItem3})
        Me.stabMain.Text = "SuperTabControl1"
        '
        'SuperTabControlPanel1
        '
        Me.SuperTabControlPanel1.Controls.Add(Me.cmbAttrType1)
        Me.SuperTabControlPanel1.Controls.Add(Me.cmbAttr1)
        Me.SuperTabControlPanel1.Controls.Add(Me.LabelX4)
        Me.SuperTabControlPanel1.Controls.Add(Me.LabelX6)
        Me.SuperTabControlPanel1.Controls.Add(Me.sprAttr1)
        Me.SuperTabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel1.Location = New System.Drawing.Point(0, 25)
        Me.SuperTabControlPanel1.Name = "SuperTabControlPanel1"
        Me.SuperTabControlPanel1.Size = New System.Drawing.Size(575, 385)
        Me.SuperTabControlPanel1.TabIndex = 1
        Me.SuperTabControlPanel1.TabItem = Me.SuperTabItem1
        '
        'cmbAttrType1
        '
        Me.cmbAttrType1.DisplayMember = "Text"
        Me.cmbAttrType1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbAttrType1.FormattingEnabled = True
        Me.cmbAttrType1.ItemHeight = 15
        Me.cmbAttrType1.Location = New System.Drawing.Point(122, 42)
        Me.cmbAttrType1.Name = "cmbAttrType1"
        Me.cmbAttrType1.Size = New System.Drawing.Size(158, 21)
        Me.cmbAttrType1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbAttrType1.TabIndex = 81
        '
        'cmbAttr1
        '
        Me.cmbAttr1.DisplayMember = "Text"
        Me.cmbAttr1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbAttr1.FormattingEnabled = True
        Me.cmbAttr1.ItemHeight = 15
        Me.cmbAttr1.Location = New System.Drawing.Point(122, 15)
        Me.cmbAttr1.Name = "cmbAttr1"
        Me.cmbAttr1.Size = New System.Drawing.Size(419, 21)
        Me.cmbAttr1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbAttr1.TabIndex = 82
        '
        'LabelX4
        '
        Me.LabelX4.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.FontBold = True
        Me.LabelX4.ForeColor = System.Drawing.Color.Black
        Me.LabelX4.Location = New System.Drawing.Point(33, 42)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(84, 20)
        Me.LabelX4.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF0DA)
        Me.LabelX4.SymbolSize = 10.0!
        Me.LabelX4.TabIndex = 79
        Me.LabelX4.Text = "테이터형식"
        '
        'LabelX6
        '
        Me.LabelX6.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.FontBold = True
        Me.LabelX6.ForeColor = System.Drawing.Color.Black
        Me.LabelX6.Location = New System.Drawing.Point(33, 15)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(71, 21)
        Me.LabelX6.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF0DA)
        Me.LabelX6.SymbolSize = 10.0!
        Me.LabelX6.TabIndex = 80
        Me.LabelX6.Text = "항목"
        '
        'sprAttr1
        '
        Me.sprAttr1.AccessibleDescription = "sprAttr1, Sheet1, Row 0, Column 0, "
        Me.sprAttr1.FocusRenderer = FlatFocusIndicatorRenderer1
        '
        'sprAttr1.HorizontalScrollBar
        '
        Me.sprAttr1.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprAttr1.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprAttr1.HorizontalScrollBar.Renderer = FlatScrollBarRenderer3
        Me.sprAttr1.HorizontalScrollBar.TabIndex = 5
        Me.sprAttr1.Location = New System.Drawing.Point(11, 72)
        Me.sprAttr1.Name = "sprAttr1"
        Me.sprAttr1.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprAttr1_Sheet1})
        Me.sprAttr1.Size = New System.Drawing.Size(549, 309)
        Me.sprAttr1.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprAttr1.TabIndex = 78
        '
        'sprAttr1.VerticalScrollBar
        '
        Me.sprAttr1.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprAttr1.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprAttr1.VerticalScrollBar.Renderer = FlatScrollBarRenderer4
        Me.sprAttr1.VerticalScrollBar.TabIndex = 6
        '
        'sprAttr1_Sheet1
        '
        Me.sprAttr1_Sheet1.Reset()
        Me.sprAttr1_Sheet1.SheetName = "Sheet1"
        Me.sprAttr1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprAttr1_Sheet1.ColumnCount = 6
        Me.sprAttr1_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAttr1_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprAttr1_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprAttr1_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.sprAttr1_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAttr1_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprAttr1_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprAttr1_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.sprAttr1_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "이름"
        Me.sprAttr1_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "하한"
        Me.sprAttr1_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "상한"
        Me.sprAttr1_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "포맷"
        Me.sprAttr1_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "글자색"
        Me.sprAttr1_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "배경색"
        Me.sprAttr1_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAttr1_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprAttr1_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprAttr1_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.sprAttr1_Sheet1.Columns.Get(0).CellType = TextCellType9
        Me.sprAttr1_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAttr1_Sheet1.Columns.Get(0).Label = "이름"
        Me.sprAttr1_Sheet1.Columns.Get(0).Locked = False
        Me.sprAttr1_Sheet1.Columns.Get(0).Tag = "이름"
        Me.sprAttr1_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttr1_Sheet1.Columns.Get(0).Width = 150.0!
        Me.sprAttr1_Sheet1.Columns.Get(1).CellType = TextCellType10
        Me.sprAttr1_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAttr1_Sheet1.Columns.Get(1).Label = "하한"
        Me.sprAttr1_Sheet1.Columns.Get(1).Locked = False
        Me.sprAttr1_Sheet1.Columns.Get(1).Tag = "하한"
        Me.sprAttr1_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttr1_Sheet1.Columns.Get(2).CellType = TextCellType11
        Me.sprAttr1_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAttr1_Sheet1.Columns.Get(2).Label = "상한"
        Me.sprAttr1_Sheet1.Columns.Get(2).Locked = False
        Me.sprAttr1_Sheet1.Columns.Get(2).Tag = "상한"
        Me.sprAttr1_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttr1_Sheet1.Columns.Get(3).CellType = TextCellType12
        Me.sprAttr1_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAttr1_Sheet1.Columns.Get(3).Label = "포맷"
        Me.sprAttr1_Sheet1.Columns.Get(3).Locked = False
        Me.sprAttr1_Sheet1.Columns.Get(3).Tag = "포맷"
        Me.sprAttr1_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttr1_Sheet1.Columns.Get(3).Width = 110.0!
        ColorPickerCellType1.AnyColor = True
        ColorPickerCellType1.BoxWidth = -1
        ColorPickerCellType1.Caption = ""
        ColorPickerCellType1.DropDown = True
        ColorPickerCellType1.FullOpen = True
        ColorPickerCellType1.SolidColorOnly = True
        ColorPickerCellType1.Style = CType(0, FarPoint.Win.Spread.CellType.ColorPickerStyle)
        ColorPickerCellType1.UnknownText = ""
        ColorPickerCellType1.UnknownTextStyle = CType(1, FarPoint.Win.Spread.CellType.UnknownTextStyle)
        Me.sprAttr1_Sheet1.Columns.Get(4).CellType = ColorPickerCellType1
        Me.sprAttr1_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAttr1_Sheet1.Columns.Get(4).Label = "글자색"
        Me.sprAttr1_Sheet1.Columns.Get(4).Locked = False
        Me.sprAttr1_Sheet1.Columns.Get(4).Tag = "글자색"
        Me.sprAttr1_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        ColorPickerCellType2.BoxWidth = -1
        ColorPickerCellType2.Caption = ""
        ColorPickerCellType2.Style = CType(1, FarPoint.Win.Spread.CellType.ColorPickerStyle)
        ColorPickerCellType2.UnknownText = ""
        Me.sprAttr1_Sheet1.Columns.Get(5).CellType = ColorPickerCellType2
        Me.sprAttr1_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAttr1_Sheet1.Columns.Get(5).Label = "배경색"
        Me.sprAttr1_Sheet1.Columns.Get(5).Locked = False
        Me.sprAttr1_Sheet1.Columns.Get(5).Tag = "배경색"
        Me.sprAttr1_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttr1_Sheet1.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAttr1_Sheet1.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprAttr1_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprAttr1_Sheet1.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.sprAttr1_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAttr1_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprAttr1_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprAttr1_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.sprAttr1_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAttr1_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprAttr1_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprAttr1_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.sprAttr1_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprAttr1_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAttr1_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprAttr1_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprAttr1_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.sprAttr1_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAttr1_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprAttr1_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprAttr1_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.sprAttr1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'SuperTabItem1
        '
        Me.SuperTabItem1.AttachedControl = Me.SuperTabControlPanel1
        Me.SuperTabItem1.GlobalItem = False
        Me.SuperTabItem1.Name = "SuperTabItem1"
        Me.SuperTabItem1.Text = "항목1"
        '
        'SuperTabControlPanel3
        '
        Me.SuperTabControlPanel3.Controls.Add(Me.sprAttr3)
        Me.SuperTabControlPanel3.Controls.Add(Me.cmbAttrType3)
        Me.SuperTabControlPanel3.Controls.Add(Me.cmbAttr3)
        Me.SuperTabControlPanel3.Controls.Add(Me.LabelX9)
        Me.SuperTabControlPanel3.Controls.Add(Me.LabelX10)
        Me.SuperTabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel3.Location = New System.Drawing.Point(0, 25)
        Me.SuperTabControlPanel3.Name = "SuperTabControlPanel3"
        Me.SuperTabControlPanel3.Size = New System.Drawing.Size(575, 385)
        Me.SuperTabControlPanel3.TabIndex = 0
        Me.SuperTabControlPanel3.TabItem = Me.SuperTabItem3
        '
        'cmbAttrType3
        '
        Me.cmbAttrType3.DisplayMember = "Text"
        Me.cmbAttrType3.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbAttrType3.FormattingEnabled = True
        Me.cmbAttrType3.ItemHeight = 15
        Me.cmbAttrType3.Location = New System.Drawing.Point(122, 42)
        Me.cmbAttrType3.Name = "cmbAttrType3"
        Me.cmbAttrType3.Size = New System.Drawing.Size(158, 21)
        Me.cmbAttrType3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbAttrType3.TabIndex = 86
        '
        'cmbAttr3
        '
        Me.cmbAttr3.DisplayMember = "Text"
        Me.cmbAttr3.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbAttr3.FormattingEnabled = True
        Me.cmbAttr3.ItemHeight = 15
        Me.cmbAttr3.Location = New System.Drawing.Point(122, 15)
        Me.cmbAttr3.Name = "cmbAttr3"
        Me.cmbAttr3.Size = New System.Drawing.Size(419, 21)
        Me.cmbAttr3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbAttr3.TabIndex = 87
        '
        'LabelX9
        '
        Me.LabelX9.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.FontBold = True
        Me.LabelX9.ForeColor = System.Drawing.Color.Black
        Me.LabelX9.Location = New System.Drawing.Point(33, 42)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(84, 20)
        Me.LabelX9.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF0DA)
        Me.LabelX9.SymbolSize = 10.0!
        Me.LabelX9.TabIndex = 84
        Me.LabelX9.Text = "테이터형식"
        '
        'LabelX10
        '
        Me.LabelX10.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX10.FontBold = True
        Me.LabelX10.ForeColor = System.Drawing.Color.Black
        Me.LabelX10.Location = New System.Drawing.Point(33, 15)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(71, 21)
        Me.LabelX10.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF0DA)
        Me.LabelX10.SymbolSize = 10.0!
        Me.LabelX10.TabIndex = 85
        Me.LabelX10.Text = "항목"
        '
        'SuperTabItem3
        '
        Me.SuperTabItem3.AttachedControl = Me.SuperTabControlPanel3
        Me.SuperTabItem3.GlobalItem = False
        Me.SuperTabItem3.Name = "SuperTabItem3"
        Me.SuperTabItem3.Text = "항목3"
        '
        'SuperTabControlPanel2
        '
        Me.SuperTabControlPanel2.Controls.Add(Me.sprAttr2)
        Me.SuperTabControlPanel2.Controls.Add(Me.cmbAttrType2)
        Me.SuperTabControlPanel2.Controls.Add(Me.cmbAttr2)
        Me.SuperTabControlPanel2.Controls.Add(Me.LabelX7)
        Me.SuperTabControlPanel2.Controls.Add(Me.LabelX8)
        Me.SuperTabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel2.Location = New System.Drawing.Point(0, 25)
        Me.SuperTabControlPanel2.Name = "SuperTabControlPanel2"
        Me.SuperTabControlPanel2.Size = New System.Drawing.Size(575, 385)
        Me.SuperTabControlPanel2.TabIndex = 0
        Me.SuperTabControlPanel2.TabItem = Me.SuperTabItem2
        '
        'cmbAttrType2
        '
        Me.cmbAttrType2.DisplayMember = "Text"
        Me.cmbAttrType2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbAttrType2.FormattingEnabled = True
        Me.cmbAttrType2.ItemHeight = 15
        Me.cmbAttrType2.Location = New System.Drawing.Point(122, 42)
        Me.cmbAttrType2.Name = "cmbAttrType2"
        Me.cmbAttrType2.Size = New System.Drawing.Size(158, 21)
        Me.cmbAttrType2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbAttrType2.TabIndex = 86
        '
        'cmbAttr2
        '
        Me.cmbAttr2.DisplayMember = "Text"
        Me.cmbAttr2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbAttr2.FormattingEnabled = True
        Me.cmbAttr2.ItemHeight = 15
        Me.cmbAttr2.Location = New System.Drawing.Point(122, 15)
        Me.cmbAttr2.Name = "cmbAttr2"
        Me.cmbAttr2.Size = New System.Drawing.Size(419, 21)
        Me.cmbAttr2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbAttr2.TabIndex = 87
        '
        'LabelX7
        '
        Me.LabelX7.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.FontBold = True
        Me.LabelX7.ForeColor = System.Drawing.Color.Black
        Me.LabelX7.Location = New System.Drawing.Point(33, 42)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(84, 20)
        Me.LabelX7.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF0DA)
        Me.LabelX7.SymbolSize = 10.0!
        Me.LabelX7.TabIndex = 84
        Me.LabelX7.Text = "테이터형식"
        '
        'LabelX8
        '
        Me.LabelX8.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.FontBold = True
        Me.LabelX8.ForeColor = System.Drawing.Color.Black
        Me.LabelX8.Location = New System.Drawing.Point(33, 15)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(71, 21)
        Me.LabelX8.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF0DA)
        Me.LabelX8.SymbolSize = 10.0!
        Me.LabelX8.TabIndex = 85
        Me.LabelX8.Text = "항목"
        '
        'SuperTabItem2
        '
        Me.SuperTabItem2.AttachedControl = Me.SuperTabControlPanel2
        Me.SuperTabItem2.GlobalItem = False
        Me.SuperTabItem2.Name = "SuperTabItem2"
        Me.SuperTabItem2.Text = "항목2"
        '
        'rtxtForm
        '
        '
        '
        '
        Me.rtxtForm.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.rtxtForm.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rtxtForm.Location = New System.Drawing.Point(459, 13)
        Me.rtxtForm.Name = "rtxtForm"
        Me.rtxtForm.Rtf = "{\rtf1\ansi\deff0\nouicompat{\fonttbl{\f0\fnil\fcharset129 \'b1\'bc\'b8\'b2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "{\*\generator Riched20 10.0.19" & _
    "041}\viewkind4\uc1 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\pard\f0\fs18\lang1042 RichTextBoxEx1\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.rtxtForm.Size = New System.Drawing.Size(52, 31)
        Me.rtxtForm.TabIndex = 68
        Me.rtxtForm.Text = "RichTextBoxEx1"
        Me.rtxtForm.Visible = False
        '
        'cmbForm
        '
        Me.cmbForm.DisplayMember = "Text"
        Me.cmbForm.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbForm.FormattingEnabled = True
        Me.cmbForm.ItemHeight = 15
        Me.cmbForm.Location = New System.Drawing.Point(109, 96)
        Me.cmbForm.Name = "cmbForm"
        Me.cmbForm.Size = New System.Drawing.Size(272, 21)
        Me.cmbForm.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbForm.TabIndex = 67
        '
        'txtName
        '
        '
        '
        '
        Me.txtName.Border.Class = "TextBoxBorder"
        Me.txtName.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtName.Location = New System.Drawing.Point(109, 69)
        Me.txtName.Name = "txtName"
        Me.txtName.PreventEnterBeep = True
        Me.txtName.Size = New System.Drawing.Size(272, 21)
        Me.txtName.TabIndex = 65
        '
        'cmbType
        '
        Me.cmbType.DisplayMember = "Text"
        Me.cmbType.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbType.FormattingEnabled = True
        Me.cmbType.ItemHeight = 15
        Me.cmbType.Location = New System.Drawing.Point(109, 42)
        Me.cmbType.Name = "cmbType"
        Me.cmbType.Size = New System.Drawing.Size(154, 21)
        Me.cmbType.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbType.TabIndex = 67
        '
        'txt_Seq
        '
        '
        '
        '
        Me.txt_Seq.Border.Class = "TextBoxBorder"
        Me.txt_Seq.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Seq.Location = New System.Drawing.Point(109, 15)
        Me.txt_Seq.Name = "txt_Seq"
        Me.txt_Seq.PreventEnterBeep = True
        Me.txt_Seq.Size = New System.Drawing.Size(56, 21)
        Me.txt_Seq.TabIndex = 65
        '
        'LabelX3
        '
        Me.LabelX3.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.FontBold = True
        Me.LabelX3.ForeColor = System.Drawing.Color.Black
        Me.LabelX3.Location = New System.Drawing.Point(20, 96)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(84, 21)
        Me.LabelX3.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF0DA)
        Me.LabelX3.SymbolSize = 10.0!
        Me.LabelX3.TabIndex = 66
        Me.LabelX3.Text = "폼(테이블)"
        '
        'LabelX2
        '
        Me.LabelX2.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.FontBold = True
        Me.LabelX2.ForeColor = System.Drawing.Color.Black
        Me.LabelX2.Location = New System.Drawing.Point(20, 69)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(84, 21)
        Me.LabelX2.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF0DA)
        Me.LabelX2.SymbolSize = 10.0!
        Me.LabelX2.TabIndex = 66
        Me.LabelX2.Text = "이름"
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.FontBold = True
        Me.LabelX1.ForeColor = System.Drawing.Color.Black
        Me.LabelX1.Location = New System.Drawing.Point(20, 42)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(71, 21)
        Me.LabelX1.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF0DA)
        Me.LabelX1.SymbolSize = 10.0!
        Me.LabelX1.TabIndex = 66
        Me.LabelX1.Text = "형식"
        '
        'LabelX5
        '
        Me.LabelX5.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.FontBold = True
        Me.LabelX5.ForeColor = System.Drawing.Color.Black
        Me.LabelX5.Location = New System.Drawing.Point(20, 15)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(71, 21)
        Me.LabelX5.Symbol = Global.Microsoft.VisualBasic.ChrW(&HF0DA)
        Me.LabelX5.SymbolSize = 10.0!
        Me.LabelX5.TabIndex = 66
        Me.LabelX5.Text = "순번"
        '
        'sprAttr2
        '
        Me.sprAttr2.AccessibleDescription = "sprAttr1, Sheet1, Row 0, Column 0, "
        Me.sprAttr2.FocusRenderer = FlatFocusIndicatorRenderer1
        '
        'sprAttr2.HorizontalScrollBar
        '
        Me.sprAttr2.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprAttr2.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprAttr2.HorizontalScrollBar.Renderer = FlatScrollBarRenderer5
        Me.sprAttr2.HorizontalScrollBar.TabIndex = 7
        Me.sprAttr2.Location = New System.Drawing.Point(14, 69)
        Me.sprAttr2.Name = "sprAttr2"
        Me.sprAttr2.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprAttr2_Sheet1})
        Me.sprAttr2.Size = New System.Drawing.Size(549, 309)
        Me.sprAttr2.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprAttr2.TabIndex = 88
        '
        'sprAttr2.VerticalScrollBar
        '
        Me.sprAttr2.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprAttr2.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprAttr2.VerticalScrollBar.Renderer = FlatScrollBarRenderer6
        Me.sprAttr2.VerticalScrollBar.TabIndex = 8
        '
        'sprAttr2_Sheet1
        '
        Me.sprAttr2_Sheet1.Reset()
        Me.sprAttr2_Sheet1.SheetName = "Sheet1"
        Me.sprAttr2_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprAttr2_Sheet1.ColumnCount = 6
        Me.sprAttr2_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAttr2_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprAttr2_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprAttr2_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.sprAttr2_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAttr2_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprAttr2_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprAttr2_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.sprAttr2_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "이름"
        Me.sprAttr2_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "하한"
        Me.sprAttr2_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "상한"
        Me.sprAttr2_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "포맷"
        Me.sprAttr2_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "글자색"
        Me.sprAttr2_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "배경색"
        Me.sprAttr2_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAttr2_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprAttr2_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprAttr2_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.sprAttr2_Sheet1.Columns.Get(0).CellType = TextCellType13
        Me.sprAttr2_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAttr2_Sheet1.Columns.Get(0).Label = "이름"
        Me.sprAttr2_Sheet1.Columns.Get(0).Locked = False
        Me.sprAttr2_Sheet1.Columns.Get(0).Tag = "이름"
        Me.sprAttr2_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttr2_Sheet1.Columns.Get(0).Width = 150.0!
        Me.sprAttr2_Sheet1.Columns.Get(1).CellType = TextCellType14
        Me.sprAttr2_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAttr2_Sheet1.Columns.Get(1).Label = "하한"
        Me.sprAttr2_Sheet1.Columns.Get(1).Locked = False
        Me.sprAttr2_Sheet1.Columns.Get(1).Tag = "하한"
        Me.sprAttr2_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttr2_Sheet1.Columns.Get(2).CellType = TextCellType15
        Me.sprAttr2_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAttr2_Sheet1.Columns.Get(2).Label = "상한"
        Me.sprAttr2_Sheet1.Columns.Get(2).Locked = False
        Me.sprAttr2_Sheet1.Columns.Get(2).Tag = "상한"
        Me.sprAttr2_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttr2_Sheet1.Columns.Get(3).CellType = TextCellType16
        Me.sprAttr2_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAttr2_Sheet1.Columns.Get(3).Label = "포맷"
        Me.sprAttr2_Sheet1.Columns.Get(3).Locked = False
        Me.sprAttr2_Sheet1.Columns.Get(3).Tag = "포맷"
        Me.sprAttr2_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttr2_Sheet1.Columns.Get(3).Width = 110.0!
        ColorPickerCellType3.AnyColor = True
        ColorPickerCellType3.BoxWidth = -1
        ColorPickerCellType3.Caption = ""
        ColorPickerCellType3.DropDown = True
        ColorPickerCellType3.FullOpen = True
        ColorPickerCellType3.SolidColorOnly = True
        ColorPickerCellType3.Style = CType(0, FarPoint.Win.Spread.CellType.ColorPickerStyle)
        ColorPickerCellType3.UnknownText = ""
        ColorPickerCellType3.UnknownTextStyle = CType(1, FarPoint.Win.Spread.CellType.UnknownTextStyle)
        Me.sprAttr2_Sheet1.Columns.Get(4).CellType = ColorPickerCellType3
        Me.sprAttr2_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAttr2_Sheet1.Columns.Get(4).Label = "글자색"
        Me.sprAttr2_Sheet1.Columns.Get(4).Locked = False
        Me.sprAttr2_Sheet1.Columns.Get(4).Tag = "글자색"
        Me.sprAttr2_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        ColorPickerCellType4.BoxWidth = -1
        ColorPickerCellType4.Caption = ""
        ColorPickerCellType4.Style = CType(1, FarPoint.Win.Spread.CellType.ColorPickerStyle)
        ColorPickerCellType4.UnknownText = ""
        Me.sprAttr2_Sheet1.Columns.Get(5).CellType = ColorPickerCellType4
        Me.sprAttr2_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAttr2_Sheet1.Columns.Get(5).Label = "배경색"
        Me.sprAttr2_Sheet1.Columns.Get(5).Locked = False
        Me.sprAttr2_Sheet1.Columns.Get(5).Tag = "배경색"
        Me.sprAttr2_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttr2_Sheet1.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAttr2_Sheet1.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprAttr2_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprAttr2_Sheet1.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.sprAttr2_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAttr2_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprAttr2_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprAttr2_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.sprAttr2_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAttr2_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprAttr2_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprAttr2_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.sprAttr2_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprAttr2_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAttr2_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprAttr2_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprAttr2_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.sprAttr2_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAttr2_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprAttr2_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprAttr2_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.sprAttr2_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprAttr3
        '
        Me.sprAttr3.AccessibleDescription = "sprAttr1, Sheet1, Row 0, Column 0, "
        Me.sprAttr3.FocusRenderer = FlatFocusIndicatorRenderer1
        '
        'sprAttr3.HorizontalScrollBar
        '
        Me.sprAttr3.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprAttr3.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprAttr3.HorizontalScrollBar.Renderer = FlatScrollBarRenderer7
        Me.sprAttr3.HorizontalScrollBar.TabIndex = 7
        Me.sprAttr3.Location = New System.Drawing.Point(14, 69)
        Me.sprAttr3.Name = "sprAttr3"
        Me.sprAttr3.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprAttr3_Sheet1})
        Me.sprAttr3.Size = New System.Drawing.Size(549, 309)
        Me.sprAttr3.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprAttr3.TabIndex = 88
        '
        'sprAttr3.VerticalScrollBar
        '
        Me.sprAttr3.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprAttr3.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprAttr3.VerticalScrollBar.Renderer = FlatScrollBarRenderer8
        Me.sprAttr3.VerticalScrollBar.TabIndex = 8
        '
        'sprAttr3_Sheet1
        '
        Me.sprAttr3_Sheet1.Reset()
        Me.sprAttr3_Sheet1.SheetName = "Sheet1"
        Me.sprAttr3_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprAttr3_Sheet1.ColumnCount = 6
        Me.sprAttr3_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAttr3_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprAttr3_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprAttr3_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.sprAttr3_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAttr3_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprAttr3_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprAttr3_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.sprAttr3_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "이름"
        Me.sprAttr3_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "하한"
        Me.sprAttr3_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "상한"
        Me.sprAttr3_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "포맷"
        Me.sprAttr3_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "글자색"
        Me.sprAttr3_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "배경색"
        Me.sprAttr3_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAttr3_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprAttr3_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprAttr3_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.sprAttr3_Sheet1.Columns.Get(0).CellType = TextCellType17
        Me.sprAttr3_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAttr3_Sheet1.Columns.Get(0).Label = "이름"
        Me.sprAttr3_Sheet1.Columns.Get(0).Locked = False
        Me.sprAttr3_Sheet1.Columns.Get(0).Tag = "이름"
        Me.sprAttr3_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttr3_Sheet1.Columns.Get(0).Width = 150.0!
        Me.sprAttr3_Sheet1.Columns.Get(1).CellType = TextCellType18
        Me.sprAttr3_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAttr3_Sheet1.Columns.Get(1).Label = "하한"
        Me.sprAttr3_Sheet1.Columns.Get(1).Locked = False
        Me.sprAttr3_Sheet1.Columns.Get(1).Tag = "하한"
        Me.sprAttr3_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttr3_Sheet1.Columns.Get(2).CellType = TextCellType19
        Me.sprAttr3_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAttr3_Sheet1.Columns.Get(2).Label = "상한"
        Me.sprAttr3_Sheet1.Columns.Get(2).Locked = False
        Me.sprAttr3_Sheet1.Columns.Get(2).Tag = "상한"
        Me.sprAttr3_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttr3_Sheet1.Columns.Get(3).CellType = TextCellType20
        Me.sprAttr3_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAttr3_Sheet1.Columns.Get(3).Label = "포맷"
        Me.sprAttr3_Sheet1.Columns.Get(3).Locked = False
        Me.sprAttr3_Sheet1.Columns.Get(3).Tag = "포맷"
        Me.sprAttr3_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttr3_Sheet1.Columns.Get(3).Width = 110.0!
        ColorPickerCellType5.AnyColor = True
        ColorPickerCellType5.BoxWidth = -1
        ColorPickerCellType5.Caption = ""
        ColorPickerCellType5.DropDown = True
        ColorPickerCellType5.FullOpen = True
        ColorPickerCellType5.SolidColorOnly = True
        ColorPickerCellType5.Style = CType(0, FarPoint.Win.Spread.CellType.ColorPickerStyle)
        ColorPickerCellType5.UnknownText = ""
        ColorPickerCellType5.UnknownTextStyle = CType(1, FarPoint.Win.Spread.CellType.UnknownTextStyle)
        Me.sprAttr3_Sheet1.Columns.Get(4).CellType = ColorPickerCellType5
        Me.sprAttr3_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAttr3_Sheet1.Columns.Get(4).Label = "글자색"
        Me.sprAttr3_Sheet1.Columns.Get(4).Locked = False
        Me.sprAttr3_Sheet1.Columns.Get(4).Tag = "글자색"
        Me.sprAttr3_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        ColorPickerCellType6.BoxWidth = -1
        ColorPickerCellType6.Caption = ""
        ColorPickerCellType6.Style = CType(1, FarPoint.Win.Spread.CellType.ColorPickerStyle)
        ColorPickerCellType6.UnknownText = ""
        Me.sprAttr3_Sheet1.Columns.Get(5).CellType = ColorPickerCellType6
        Me.sprAttr3_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAttr3_Sheet1.Columns.Get(5).Label = "배경색"
        Me.sprAttr3_Sheet1.Columns.Get(5).Locked = False
        Me.sprAttr3_Sheet1.Columns.Get(5).Tag = "배경색"
        Me.sprAttr3_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAttr3_Sheet1.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAttr3_Sheet1.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprAttr3_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprAttr3_Sheet1.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.sprAttr3_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAttr3_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprAttr3_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprAttr3_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.sprAttr3_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAttr3_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprAttr3_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprAttr3_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.sprAttr3_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprAttr3_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAttr3_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprAttr3_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprAttr3_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.sprAttr3_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAttr3_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprAttr3_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprAttr3_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.sprAttr3_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'frmPatientInfobase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1069, 601)
        Me.Controls.Add(Me.PanelEx2)
        Me.Controls.Add(Me.PanelEx3)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmPatientInfobase"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "환자특정정보기초등록"
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx2.ResumeLayout(False)
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx3.ResumeLayout(False)
        CType(Me.stabMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.stabMain.ResumeLayout(False)
        Me.SuperTabControlPanel1.ResumeLayout(False)
        CType(Me.sprAttr1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprAttr1_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControlPanel3.ResumeLayout(False)
        Me.SuperTabControlPanel2.ResumeLayout(False)
        CType(Me.sprAttr2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprAttr2_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprAttr3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprAttr3_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents btn_mExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn_mCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn_mDelete As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents cmbForm As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents txtName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents cmbType As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents txt_Seq As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents rtxtForm As DevComponents.DotNetBar.Controls.RichTextBoxEx
    Friend WithEvents sprList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprList_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents stabMain As DevComponents.DotNetBar.SuperTabControl
    Friend WithEvents SuperTabControlPanel1 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents cmbAttrType1 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cmbAttr1 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents sprAttr1 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprAttr1_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents SuperTabItem1 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel3 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SuperTabItem3 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel2 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SuperTabItem2 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents cmbAttrType3 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cmbAttr3 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbAttrType2 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cmbAttr2 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents sprAttr3 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprAttr3_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprAttr2 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprAttr2_Sheet1 As FarPoint.Win.Spread.SheetView
End Class
