' Builds the selection form's layout and declares the state its other code works with.
' InitializeComponent stacks three combo boxes at the top left beside a read-only scrolling text
' box, puts the grid below them, and puts two function-key buttons and two hint labels along the
' bottom. All of this runs inside SuspendLayout/ResumeLayout and the grid's BeginInit/EndInit, so
' layout and grid setup happen once, after every property is set. Dispose frees the component
' container and then the base form. The fields hold lookup tables in new-A, new-B and old
' variants, grid position, sort data and minimum size.
Option Strict Off
Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class f_SelJuryoZei
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components stays Nothing when the designer created no component that needs the
            ' container, so it must be checked first.
            If disposing AndAlso components IsNot Nothing Then
                ' One call disposes every component registered in the container.
                components.Dispose()
            End If
        Finally
            ' Sits in Finally so the base form is still disposed even if disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblSelOldNew = New System.Windows.Forms.Label
        Me.CmbSelect = New System.Windows.Forms.ComboBox
        Me.lblInfo = New System.Windows.Forms.Label
        Me.CmdExit = New System.Windows.Forms.Button
        Me.CmdF5KeySelect = New System.Windows.Forms.Button
        Me.lblInfo2 = New System.Windows.Forms.Label
        Me.CmbSelCarType = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.CmbSelGenMenType = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtSaleCarInfo = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.DataGridViewEx1 = New DataGridViewEx
        CType(Me.DataGridViewEx1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblSelOldNew
        '
        Me.lblSelOldNew.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSelOldNew.Location = New System.Drawing.Point(10, 43)
        Me.lblSelOldNew.Name = "lblSelOldNew"
        Me.lblSelOldNew.Size = New System.Drawing.Size(55, 20)
        Me.lblSelOldNew.TabIndex = 23
        Me.lblSelOldNew.Text = "新    旧"
        Me.lblSelOldNew.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CmbSelect
        '
        Me.CmbSelect.FormattingEnabled = True
        Me.CmbSelect.Location = New System.Drawing.Point(70, 43)
        Me.CmbSelect.Name = "CmbSelect"
        Me.CmbSelect.Size = New System.Drawing.Size(160, 20)
        Me.CmbSelect.TabIndex = 24
        '
        'lblInfo
        '
        Me.lblInfo.AutoSize = True
        Me.lblInfo.Location = New System.Drawing.Point(10, 545)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(144, 12)
        Me.lblInfo.TabIndex = 26
        Me.lblInfo.Text = "削除：車種名称を空白にする"
        '
        'CmdExit
        '
        Me.CmdExit.BackColor = System.Drawing.SystemColors.Control
        Me.CmdExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdExit.ForeColor = System.Drawing.Color.Red
        Me.CmdExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CmdExit.Location = New System.Drawing.Point(710, 532)
        Me.CmdExit.Name = "CmdExit"
        Me.CmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdExit.Size = New System.Drawing.Size(70, 25)
        Me.CmdExit.TabIndex = 25
        Me.CmdExit.TabStop = False
        Me.CmdExit.Text = "F12:Exit"
        Me.CmdExit.UseVisualStyleBackColor = False
        '
        'CmdF5KeySelect
        '
        Me.CmdF5KeySelect.BackColor = System.Drawing.SystemColors.Control
        Me.CmdF5KeySelect.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdF5KeySelect.ForeColor = System.Drawing.Color.Blue
        Me.CmdF5KeySelect.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CmdF5KeySelect.Location = New System.Drawing.Point(400, 532)
        Me.CmdF5KeySelect.Name = "CmdF5KeySelect"
        Me.CmdF5KeySelect.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdF5KeySelect.Size = New System.Drawing.Size(70, 25)
        Me.CmdF5KeySelect.TabIndex = 27
        Me.CmdF5KeySelect.TabStop = False
        Me.CmdF5KeySelect.Text = "F5:選択"
        Me.CmdF5KeySelect.UseVisualStyleBackColor = False
        '
        'lblInfo2
        '
        Me.lblInfo2.AutoSize = True
        Me.lblInfo2.Location = New System.Drawing.Point(10, 530)
        Me.lblInfo2.Name = "lblInfo2"
        Me.lblInfo2.Size = New System.Drawing.Size(144, 12)
        Me.lblInfo2.TabIndex = 28
        Me.lblInfo2.Text = "削除：車種名称を空白にする"
        '
        'CmbSelCarType
        '
        Me.CmbSelCarType.FormattingEnabled = True
        Me.CmbSelCarType.Location = New System.Drawing.Point(70, 23)
        Me.CmbSelCarType.Name = "CmbSelCarType"
        Me.CmbSelCarType.Size = New System.Drawing.Size(160, 20)
        Me.CmbSelCarType.TabIndex = 30
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(10, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 20)
        Me.Label1.TabIndex = 29
        Me.Label1.Text = "車　　種"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CmbSelGenMenType
        '
        Me.CmbSelGenMenType.FormattingEnabled = True
        Me.CmbSelGenMenType.Location = New System.Drawing.Point(70, 3)
        Me.CmbSelGenMenType.Name = "CmbSelGenMenType"
        Me.CmbSelGenMenType.Size = New System.Drawing.Size(160, 20)
        Me.CmbSelGenMenType.TabIndex = 32
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(10, 2)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 20)
        Me.Label2.TabIndex = 31
        Me.Label2.Text = "減免種類"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtSaleCarInfo
        '
        Me.txtSaleCarInfo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSaleCarInfo.Location = New System.Drawing.Point(310, 5)
        Me.txtSaleCarInfo.Multiline = True
        Me.txtSaleCarInfo.Name = "txtSaleCarInfo"
        Me.txtSaleCarInfo.ReadOnly = True
        Me.txtSaleCarInfo.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtSaleCarInfo.Size = New System.Drawing.Size(475, 55)
        Me.txtSaleCarInfo.TabIndex = 33
        Me.txtSaleCarInfo.TabStop = False
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("ＭＳ 明朝", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(230, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 20)
        Me.Label3.TabIndex = 34
        Me.Label3.Text = "販売車両情報"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DataGridViewEx1
        '
        Me.DataGridViewEx1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewEx1.Location = New System.Drawing.Point(5, 65)
        Me.DataGridViewEx1.Name = "DataGridViewEx1"
        Me.DataGridViewEx1.RowTemplate.Height = 21
        Me.DataGridViewEx1.Size = New System.Drawing.Size(780, 460)
        Me.DataGridViewEx1.TabIndex = 16
        '
        'f_SelJuryoZei
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(792, 566)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtSaleCarInfo)
        Me.Controls.Add(Me.CmbSelGenMenType)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.CmbSelCarType)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblInfo2)
        Me.Controls.Add(Me.CmdF5KeySelect)
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.CmdExit)
        Me.Controls.Add(Me.CmbSelect)
        Me.Controls.Add(Me.lblSelOldNew)
        Me.Controls.Add(Me.DataGridViewEx1)
        Me.Name = "f_SelJuryoZei"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "f_SelJuryoZei"
        CType(Me.DataGridViewEx1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataGridViewEx1 As DataGridViewEx
    Friend WithEvents lblSelOldNew As System.Windows.Forms.Label
    Friend WithEvents CmbSelect As System.Windows.Forms.ComboBox
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    ''' <summary>
    ''' These two buttons are Public rather than Friend, so code outside the assembly can reach them
    ''' too.
    ''' </summary>
    Public WithEvents CmdExit As System.Windows.Forms.Button
    Public WithEvents CmdF5KeySelect As System.Windows.Forms.Button
    Friend WithEvents lblInfo2 As System.Windows.Forms.Label
    Friend WithEvents CmbSelCarType As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CmbSelGenMenType As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtSaleCarInfo As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label

    '---------------------------------------------------------------------
    'マスタ適用日
    '---------------------------------------------------------------------
    Dim ObjBlnFirstFlg As Boolean '初回更新フラグ
    ''' <summary>
    ''' Both flags start False, as Boolean fields do until they are set.
    ''' </summary>
    Dim ObjBlnMenteMode As Boolean 'メンテナンスモード
    ''' <summary>
    ''' This is a Const, so whether old data is imported can only change by rebuilding, not at run
    ''' time.
    ''' </summary>
    Const ObjBlnOldUmu As Boolean = True '旧データ取込（True:取込む　False:取り込まない）
    ''' <summary>
    ''' None of these arrays is sized here, so each stays Nothing until ReDim or an assignment gives
    ''' it elements. Indexing one or reading its Length before that throws.
    ''' </summary>
    Dim ObjStrNewDatTblA() As String '見出
    Dim ObjStrNewDatTblB() As String '見出
    Dim ObjStrOldDatTbl() As String '見出
    Dim ObjStrNewGenmenTypeTblA() As String '見出
    Dim ObjStrNewGenmenTypeTblB() As String '見出
    Dim ObjStrOldGenmenTypeTbl() As String '見出
    Dim ObjStrNewCarTypeTblA() As String '見出
    Dim ObjStrNewCarTypeTblB() As String '見出
    Dim ObjStrOldCarTypeTbl() As String '見出
    Dim ObjIntTargetIndex() As Integer '見出
    Const CnStrNewDataDayA As String = "2017/05/01"
    ''' <summary>
    ''' A and B hold the same value, so any check against one gives the same answer as a check
    ''' against the other.
    ''' </summary>
    Const CnStrNewDataDayB As String = "2017/05/01"
    Const CnStrOldDataDay As String = "2016/04/01"

    'DataGrid列,行
    Dim colNo As Integer
    ''' <summary>
    ''' Both start at 0 until the grid code sets them.
    ''' </summary>
    Dim rowNo As Integer
    Dim TextEditCtrl As DataGridViewTextBoxEditingControl '識別DataCell TxtBox

    '画面終了用の設定
    Dim ObjIntMinWidth As Integer
    Dim ObjIntMinHeight As Integer


    ''' <summary>
    ''' Starts as Nothing until it is first assigned.
    ''' </summary>
    Dim ObjOldHeadCarName As String '最後に入力された型式名
    Dim ObjStrCarName() As String      '例:キラル
    Dim ObjStrCarKindName() As String  '例:A-570
    ''' <summary>
    ''' Integer keeps no leading zeros, so the sort number 00001 is stored and compared as 1.
    ''' </summary>
    Dim ObjIntNumSort() As Integer     '例:00001
    Dim ObjIntTblMax As Integer
    Dim ObjStrCarNameTbl() As String
    ''' <summary>
    ''' 99999999 has eight digits and stays below Integer.MaxValue (2,147,483,647), so it fits the
    ''' Integer sort numbers without overflow.
    ''' </summary>
    Const ObjCnMaxNumSort As Integer = 99999999 '(例：キラル　A-570)の最大を指す数
    '---------------------------------------------------------------------

End Class
