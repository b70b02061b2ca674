<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmAE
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAE))
        Me.txt1 = New System.Windows.Forms.TextBox()
        Me.lbl1 = New System.Windows.Forms.Label()
        Me.lbl2 = New System.Windows.Forms.Label()
        Me.txt2 = New System.Windows.Forms.TextBox()
        Me.lbl3 = New System.Windows.Forms.Label()
        Me.txt3 = New System.Windows.Forms.TextBox()
        Me.lbl4 = New System.Windows.Forms.Label()
        Me.txt4 = New System.Windows.Forms.TextBox()
        Me.lbl6 = New System.Windows.Forms.Label()
        Me.txt6 = New System.Windows.Forms.TextBox()
        Me.lbl5 = New System.Windows.Forms.Label()
        Me.txt5 = New System.Windows.Forms.TextBox()
        Me.lbl7 = New System.Windows.Forms.Label()
        Me.txt7 = New System.Windows.Forms.TextBox()
        Me.lbl14 = New System.Windows.Forms.Label()
        Me.txt14 = New System.Windows.Forms.TextBox()
        Me.lbl13 = New System.Windows.Forms.Label()
        Me.txt13 = New System.Windows.Forms.TextBox()
        Me.lbl12 = New System.Windows.Forms.Label()
        Me.txt12 = New System.Windows.Forms.TextBox()
        Me.lbl11 = New System.Windows.Forms.Label()
        Me.txt11 = New System.Windows.Forms.TextBox()
        Me.lbl10 = New System.Windows.Forms.Label()
        Me.txt10 = New System.Windows.Forms.TextBox()
        Me.lbl9 = New System.Windows.Forms.Label()
        Me.txt9 = New System.Windows.Forms.TextBox()
        Me.lbl8 = New System.Windows.Forms.Label()
        Me.txt8 = New System.Windows.Forms.TextBox()
        Me.lbl21 = New System.Windows.Forms.Label()
        Me.txt21 = New System.Windows.Forms.TextBox()
        Me.lbl20 = New System.Windows.Forms.Label()
        Me.txt20 = New System.Windows.Forms.TextBox()
        Me.lbl19 = New System.Windows.Forms.Label()
        Me.txt19 = New System.Windows.Forms.TextBox()
        Me.lbl18 = New System.Windows.Forms.Label()
        Me.txt18 = New System.Windows.Forms.TextBox()
        Me.lbl17 = New System.Windows.Forms.Label()
        Me.txt17 = New System.Windows.Forms.TextBox()
        Me.lbl16 = New System.Windows.Forms.Label()
        Me.txt16 = New System.Windows.Forms.TextBox()
        Me.lbl15 = New System.Windows.Forms.Label()
        Me.txt15 = New System.Windows.Forms.TextBox()
        Me.lbl28 = New System.Windows.Forms.Label()
        Me.txt28 = New System.Windows.Forms.TextBox()
        Me.lbl27 = New System.Windows.Forms.Label()
        Me.txt27 = New System.Windows.Forms.TextBox()
        Me.lbl26 = New System.Windows.Forms.Label()
        Me.txt26 = New System.Windows.Forms.TextBox()
        Me.lbl25 = New System.Windows.Forms.Label()
        Me.txt25 = New System.Windows.Forms.TextBox()
        Me.lbl24 = New System.Windows.Forms.Label()
        Me.txt24 = New System.Windows.Forms.TextBox()
        Me.lbl23 = New System.Windows.Forms.Label()
        Me.txt23 = New System.Windows.Forms.TextBox()
        Me.lbl22 = New System.Windows.Forms.Label()
        Me.txt22 = New System.Windows.Forms.TextBox()
        Me.lbl31 = New System.Windows.Forms.Label()
        Me.txt31 = New System.Windows.Forms.TextBox()
        Me.lbl30 = New System.Windows.Forms.Label()
        Me.txt30 = New System.Windows.Forms.TextBox()
        Me.lbl29 = New System.Windows.Forms.Label()
        Me.txt29 = New System.Windows.Forms.TextBox()
        Me.butNew = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.SuspendLayout()
        '
        'txt1
        '
        Me.txt1.Enabled = False
        Me.txt1.Location = New System.Drawing.Point(57, 26)
        Me.txt1.Name = "txt1"
        Me.txt1.Size = New System.Drawing.Size(50, 20)
        Me.txt1.TabIndex = 1
        '
        'lbl1
        '
        Me.lbl1.ForeColor = System.Drawing.Color.DimGray
        Me.lbl1.Location = New System.Drawing.Point(4, 26)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.Size = New System.Drawing.Size(53, 20)
        Me.lbl1.TabIndex = 1
        Me.lbl1.Text = "1st :"
        Me.lbl1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl2
        '
        Me.lbl2.ForeColor = System.Drawing.Color.DimGray
        Me.lbl2.Location = New System.Drawing.Point(107, 29)
        Me.lbl2.Name = "lbl2"
        Me.lbl2.Size = New System.Drawing.Size(55, 17)
        Me.lbl2.TabIndex = 3
        Me.lbl2.Text = "2nd :"
        Me.lbl2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt2
        '
        Me.txt2.Enabled = False
        Me.txt2.Location = New System.Drawing.Point(162, 26)
        Me.txt2.Name = "txt2"
        Me.txt2.Size = New System.Drawing.Size(50, 20)
        Me.txt2.TabIndex = 2
        '
        'lbl3
        '
        Me.lbl3.ForeColor = System.Drawing.Color.DimGray
        Me.lbl3.Location = New System.Drawing.Point(213, 29)
        Me.lbl3.Name = "lbl3"
        Me.lbl3.Size = New System.Drawing.Size(55, 13)
        Me.lbl3.TabIndex = 5
        Me.lbl3.Text = "3rd :"
        Me.lbl3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt3
        '
        Me.txt3.Enabled = False
        Me.txt3.Location = New System.Drawing.Point(271, 26)
        Me.txt3.Name = "txt3"
        Me.txt3.Size = New System.Drawing.Size(50, 20)
        Me.txt3.TabIndex = 3
        '
        'lbl4
        '
        Me.lbl4.ForeColor = System.Drawing.Color.DimGray
        Me.lbl4.Location = New System.Drawing.Point(327, 22)
        Me.lbl4.Name = "lbl4"
        Me.lbl4.Size = New System.Drawing.Size(54, 20)
        Me.lbl4.TabIndex = 7
        Me.lbl4.Text = "4th :"
        Me.lbl4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt4
        '
        Me.txt4.Enabled = False
        Me.txt4.Location = New System.Drawing.Point(384, 22)
        Me.txt4.Name = "txt4"
        Me.txt4.Size = New System.Drawing.Size(50, 20)
        Me.txt4.TabIndex = 4
        '
        'lbl6
        '
        Me.lbl6.ForeColor = System.Drawing.Color.DimGray
        Me.lbl6.Location = New System.Drawing.Point(550, 32)
        Me.lbl6.Name = "lbl6"
        Me.lbl6.Size = New System.Drawing.Size(50, 13)
        Me.lbl6.TabIndex = 11
        Me.lbl6.Text = "6th :"
        Me.lbl6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt6
        '
        Me.txt6.Enabled = False
        Me.txt6.Location = New System.Drawing.Point(603, 29)
        Me.txt6.Name = "txt6"
        Me.txt6.Size = New System.Drawing.Size(50, 20)
        Me.txt6.TabIndex = 6
        '
        'lbl5
        '
        Me.lbl5.ForeColor = System.Drawing.Color.DimGray
        Me.lbl5.Location = New System.Drawing.Point(440, 31)
        Me.lbl5.Name = "lbl5"
        Me.lbl5.Size = New System.Drawing.Size(51, 13)
        Me.lbl5.TabIndex = 9
        Me.lbl5.Text = "5th :"
        Me.lbl5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt5
        '
        Me.txt5.Enabled = False
        Me.txt5.Location = New System.Drawing.Point(494, 28)
        Me.txt5.Name = "txt5"
        Me.txt5.Size = New System.Drawing.Size(50, 20)
        Me.txt5.TabIndex = 5
        '
        'lbl7
        '
        Me.lbl7.ForeColor = System.Drawing.Color.DimGray
        Me.lbl7.Location = New System.Drawing.Point(659, 33)
        Me.lbl7.Name = "lbl7"
        Me.lbl7.Size = New System.Drawing.Size(52, 13)
        Me.lbl7.TabIndex = 13
        Me.lbl7.Text = "7th :"
        Me.lbl7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt7
        '
        Me.txt7.Enabled = False
        Me.txt7.Location = New System.Drawing.Point(714, 30)
        Me.txt7.Name = "txt7"
        Me.txt7.Size = New System.Drawing.Size(50, 20)
        Me.txt7.TabIndex = 7
        '
        'lbl14
        '
        Me.lbl14.ForeColor = System.Drawing.Color.DimGray
        Me.lbl14.Location = New System.Drawing.Point(659, 69)
        Me.lbl14.Name = "lbl14"
        Me.lbl14.Size = New System.Drawing.Size(52, 13)
        Me.lbl14.TabIndex = 27
        Me.lbl14.Text = "14th :"
        Me.lbl14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt14
        '
        Me.txt14.Enabled = False
        Me.txt14.Location = New System.Drawing.Point(714, 66)
        Me.txt14.Name = "txt14"
        Me.txt14.Size = New System.Drawing.Size(50, 20)
        Me.txt14.TabIndex = 14
        '
        'lbl13
        '
        Me.lbl13.ForeColor = System.Drawing.Color.DimGray
        Me.lbl13.Location = New System.Drawing.Point(550, 68)
        Me.lbl13.Name = "lbl13"
        Me.lbl13.Size = New System.Drawing.Size(50, 13)
        Me.lbl13.TabIndex = 25
        Me.lbl13.Text = "13th :"
        Me.lbl13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt13
        '
        Me.txt13.Enabled = False
        Me.txt13.Location = New System.Drawing.Point(603, 65)
        Me.txt13.Name = "txt13"
        Me.txt13.Size = New System.Drawing.Size(50, 20)
        Me.txt13.TabIndex = 13
        '
        'lbl12
        '
        Me.lbl12.ForeColor = System.Drawing.Color.DimGray
        Me.lbl12.Location = New System.Drawing.Point(440, 67)
        Me.lbl12.Name = "lbl12"
        Me.lbl12.Size = New System.Drawing.Size(51, 13)
        Me.lbl12.TabIndex = 23
        Me.lbl12.Text = "12th :"
        Me.lbl12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt12
        '
        Me.txt12.Enabled = False
        Me.txt12.Location = New System.Drawing.Point(494, 64)
        Me.txt12.Name = "txt12"
        Me.txt12.Size = New System.Drawing.Size(50, 20)
        Me.txt12.TabIndex = 12
        '
        'lbl11
        '
        Me.lbl11.ForeColor = System.Drawing.Color.DimGray
        Me.lbl11.Location = New System.Drawing.Point(327, 62)
        Me.lbl11.Name = "lbl11"
        Me.lbl11.Size = New System.Drawing.Size(54, 18)
        Me.lbl11.TabIndex = 21
        Me.lbl11.Text = "11th :"
        Me.lbl11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt11
        '
        Me.txt11.Enabled = False
        Me.txt11.Location = New System.Drawing.Point(384, 60)
        Me.txt11.Name = "txt11"
        Me.txt11.Size = New System.Drawing.Size(50, 20)
        Me.txt11.TabIndex = 11
        '
        'lbl10
        '
        Me.lbl10.ForeColor = System.Drawing.Color.DimGray
        Me.lbl10.Location = New System.Drawing.Point(213, 65)
        Me.lbl10.Name = "lbl10"
        Me.lbl10.Size = New System.Drawing.Size(55, 13)
        Me.lbl10.TabIndex = 19
        Me.lbl10.Text = "10th :"
        Me.lbl10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt10
        '
        Me.txt10.Enabled = False
        Me.txt10.Location = New System.Drawing.Point(271, 62)
        Me.txt10.Name = "txt10"
        Me.txt10.Size = New System.Drawing.Size(50, 20)
        Me.txt10.TabIndex = 10
        '
        'lbl9
        '
        Me.lbl9.ForeColor = System.Drawing.Color.DimGray
        Me.lbl9.Location = New System.Drawing.Point(108, 65)
        Me.lbl9.Name = "lbl9"
        Me.lbl9.Size = New System.Drawing.Size(52, 17)
        Me.lbl9.TabIndex = 17
        Me.lbl9.Text = "9th :"
        Me.lbl9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt9
        '
        Me.txt9.Enabled = False
        Me.txt9.Location = New System.Drawing.Point(162, 62)
        Me.txt9.Name = "txt9"
        Me.txt9.Size = New System.Drawing.Size(50, 20)
        Me.txt9.TabIndex = 9
        '
        'lbl8
        '
        Me.lbl8.ForeColor = System.Drawing.Color.DimGray
        Me.lbl8.Location = New System.Drawing.Point(4, 62)
        Me.lbl8.Name = "lbl8"
        Me.lbl8.Size = New System.Drawing.Size(53, 20)
        Me.lbl8.TabIndex = 15
        Me.lbl8.Text = "8th :"
        Me.lbl8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt8
        '
        Me.txt8.Enabled = False
        Me.txt8.Location = New System.Drawing.Point(57, 62)
        Me.txt8.Name = "txt8"
        Me.txt8.Size = New System.Drawing.Size(50, 20)
        Me.txt8.TabIndex = 8
        '
        'lbl21
        '
        Me.lbl21.ForeColor = System.Drawing.Color.DimGray
        Me.lbl21.Location = New System.Drawing.Point(659, 106)
        Me.lbl21.Name = "lbl21"
        Me.lbl21.Size = New System.Drawing.Size(51, 13)
        Me.lbl21.TabIndex = 41
        Me.lbl21.Text = "21st :"
        Me.lbl21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt21
        '
        Me.txt21.Enabled = False
        Me.txt21.Location = New System.Drawing.Point(714, 103)
        Me.txt21.Name = "txt21"
        Me.txt21.Size = New System.Drawing.Size(50, 20)
        Me.txt21.TabIndex = 21
        '
        'lbl20
        '
        Me.lbl20.ForeColor = System.Drawing.Color.DimGray
        Me.lbl20.Location = New System.Drawing.Point(550, 105)
        Me.lbl20.Name = "lbl20"
        Me.lbl20.Size = New System.Drawing.Size(50, 13)
        Me.lbl20.TabIndex = 39
        Me.lbl20.Text = "20th :"
        Me.lbl20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt20
        '
        Me.txt20.Enabled = False
        Me.txt20.Location = New System.Drawing.Point(603, 102)
        Me.txt20.Name = "txt20"
        Me.txt20.Size = New System.Drawing.Size(50, 20)
        Me.txt20.TabIndex = 20
        '
        'lbl19
        '
        Me.lbl19.ForeColor = System.Drawing.Color.DimGray
        Me.lbl19.Location = New System.Drawing.Point(440, 104)
        Me.lbl19.Name = "lbl19"
        Me.lbl19.Size = New System.Drawing.Size(51, 13)
        Me.lbl19.TabIndex = 37
        Me.lbl19.Text = "19th :"
        Me.lbl19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt19
        '
        Me.txt19.Enabled = False
        Me.txt19.Location = New System.Drawing.Point(494, 101)
        Me.txt19.Name = "txt19"
        Me.txt19.Size = New System.Drawing.Size(50, 20)
        Me.txt19.TabIndex = 19
        '
        'lbl18
        '
        Me.lbl18.ForeColor = System.Drawing.Color.DimGray
        Me.lbl18.Location = New System.Drawing.Point(327, 103)
        Me.lbl18.Name = "lbl18"
        Me.lbl18.Size = New System.Drawing.Size(54, 18)
        Me.lbl18.TabIndex = 35
        Me.lbl18.Text = "18th :"
        Me.lbl18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt18
        '
        Me.txt18.Enabled = False
        Me.txt18.Location = New System.Drawing.Point(384, 100)
        Me.txt18.Name = "txt18"
        Me.txt18.Size = New System.Drawing.Size(50, 20)
        Me.txt18.TabIndex = 18
        '
        'lbl17
        '
        Me.lbl17.ForeColor = System.Drawing.Color.DimGray
        Me.lbl17.Location = New System.Drawing.Point(213, 102)
        Me.lbl17.Name = "lbl17"
        Me.lbl17.Size = New System.Drawing.Size(55, 13)
        Me.lbl17.TabIndex = 33
        Me.lbl17.Text = "17th :"
        Me.lbl17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt17
        '
        Me.txt17.Enabled = False
        Me.txt17.Location = New System.Drawing.Point(271, 99)
        Me.txt17.Name = "txt17"
        Me.txt17.Size = New System.Drawing.Size(50, 20)
        Me.txt17.TabIndex = 17
        '
        'lbl16
        '
        Me.lbl16.ForeColor = System.Drawing.Color.DimGray
        Me.lbl16.Location = New System.Drawing.Point(108, 102)
        Me.lbl16.Name = "lbl16"
        Me.lbl16.Size = New System.Drawing.Size(54, 17)
        Me.lbl16.TabIndex = 31
        Me.lbl16.Text = "16th :"
        Me.lbl16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt16
        '
        Me.txt16.Enabled = False
        Me.txt16.Location = New System.Drawing.Point(162, 99)
        Me.txt16.Name = "txt16"
        Me.txt16.Size = New System.Drawing.Size(50, 20)
        Me.txt16.TabIndex = 16
        '
        'lbl15
        '
        Me.lbl15.ForeColor = System.Drawing.Color.DimGray
        Me.lbl15.Location = New System.Drawing.Point(4, 99)
        Me.lbl15.Name = "lbl15"
        Me.lbl15.Size = New System.Drawing.Size(53, 20)
        Me.lbl15.TabIndex = 29
        Me.lbl15.Text = "15th :"
        Me.lbl15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt15
        '
        Me.txt15.Enabled = False
        Me.txt15.Location = New System.Drawing.Point(57, 99)
        Me.txt15.Name = "txt15"
        Me.txt15.Size = New System.Drawing.Size(50, 20)
        Me.txt15.TabIndex = 15
        '
        'lbl28
        '
        Me.lbl28.ForeColor = System.Drawing.Color.DimGray
        Me.lbl28.Location = New System.Drawing.Point(659, 142)
        Me.lbl28.Name = "lbl28"
        Me.lbl28.Size = New System.Drawing.Size(52, 13)
        Me.lbl28.TabIndex = 55
        Me.lbl28.Text = "28th :"
        Me.lbl28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt28
        '
        Me.txt28.Enabled = False
        Me.txt28.Location = New System.Drawing.Point(714, 139)
        Me.txt28.Name = "txt28"
        Me.txt28.Size = New System.Drawing.Size(50, 20)
        Me.txt28.TabIndex = 28
        '
        'lbl27
        '
        Me.lbl27.ForeColor = System.Drawing.Color.DimGray
        Me.lbl27.Location = New System.Drawing.Point(550, 141)
        Me.lbl27.Name = "lbl27"
        Me.lbl27.Size = New System.Drawing.Size(50, 13)
        Me.lbl27.TabIndex = 53
        Me.lbl27.Text = "27th :"
        Me.lbl27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt27
        '
        Me.txt27.Enabled = False
        Me.txt27.Location = New System.Drawing.Point(603, 138)
        Me.txt27.Name = "txt27"
        Me.txt27.Size = New System.Drawing.Size(50, 20)
        Me.txt27.TabIndex = 27
        '
        'lbl26
        '
        Me.lbl26.ForeColor = System.Drawing.Color.DimGray
        Me.lbl26.Location = New System.Drawing.Point(440, 140)
        Me.lbl26.Name = "lbl26"
        Me.lbl26.Size = New System.Drawing.Size(51, 13)
        Me.lbl26.TabIndex = 51
        Me.lbl26.Text = "26th :"
        Me.lbl26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt26
        '
        Me.txt26.Enabled = False
        Me.txt26.Location = New System.Drawing.Point(494, 137)
        Me.txt26.Name = "txt26"
        Me.txt26.Size = New System.Drawing.Size(50, 20)
        Me.txt26.TabIndex = 26
        '
        'lbl25
        '
        Me.lbl25.ForeColor = System.Drawing.Color.DimGray
        Me.lbl25.Location = New System.Drawing.Point(327, 139)
        Me.lbl25.Name = "lbl25"
        Me.lbl25.Size = New System.Drawing.Size(54, 18)
        Me.lbl25.TabIndex = 49
        Me.lbl25.Text = "25th :"
        Me.lbl25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt25
        '
        Me.txt25.Enabled = False
        Me.txt25.Location = New System.Drawing.Point(384, 136)
        Me.txt25.Name = "txt25"
        Me.txt25.Size = New System.Drawing.Size(50, 20)
        Me.txt25.TabIndex = 25
        '
        'lbl24
        '
        Me.lbl24.ForeColor = System.Drawing.Color.DimGray
        Me.lbl24.Location = New System.Drawing.Point(213, 138)
        Me.lbl24.Name = "lbl24"
        Me.lbl24.Size = New System.Drawing.Size(55, 13)
        Me.lbl24.TabIndex = 47
        Me.lbl24.Text = "24th :"
        Me.lbl24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt24
        '
        Me.txt24.Enabled = False
        Me.txt24.Location = New System.Drawing.Point(271, 135)
        Me.txt24.Name = "txt24"
        Me.txt24.Size = New System.Drawing.Size(50, 20)
        Me.txt24.TabIndex = 24
        '
        'lbl23
        '
        Me.lbl23.ForeColor = System.Drawing.Color.DimGray
        Me.lbl23.Location = New System.Drawing.Point(108, 138)
        Me.lbl23.Name = "lbl23"
        Me.lbl23.Size = New System.Drawing.Size(54, 17)
        Me.lbl23.TabIndex = 45
        Me.lbl23.Text = "23rd :"
        Me.lbl23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt23
        '
        Me.txt23.Enabled = False
        Me.txt23.Location = New System.Drawing.Point(162, 135)
        Me.txt23.Name = "txt23"
        Me.txt23.Size = New System.Drawing.Size(50, 20)
        Me.txt23.TabIndex = 23
        '
        'lbl22
        '
        Me.lbl22.ForeColor = System.Drawing.Color.DimGray
        Me.lbl22.Location = New System.Drawing.Point(4, 135)
        Me.lbl22.Name = "lbl22"
        Me.lbl22.Size = New System.Drawing.Size(53, 21)
        Me.lbl22.TabIndex = 43
        Me.lbl22.Text = "22nd :"
        Me.lbl22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt22
        '
        Me.txt22.Enabled = False
        Me.txt22.Location = New System.Drawing.Point(57, 135)
        Me.txt22.Name = "txt22"
        Me.txt22.Size = New System.Drawing.Size(50, 20)
        Me.txt22.TabIndex = 22
        '
        'lbl31
        '
        Me.lbl31.ForeColor = System.Drawing.Color.DimGray
        Me.lbl31.Location = New System.Drawing.Point(213, 177)
        Me.lbl31.Name = "lbl31"
        Me.lbl31.Size = New System.Drawing.Size(54, 13)
        Me.lbl31.TabIndex = 61
        Me.lbl31.Text = "31st :"
        Me.lbl31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt31
        '
        Me.txt31.Enabled = False
        Me.txt31.Location = New System.Drawing.Point(271, 174)
        Me.txt31.Name = "txt31"
        Me.txt31.Size = New System.Drawing.Size(50, 20)
        Me.txt31.TabIndex = 31
        '
        'lbl30
        '
        Me.lbl30.ForeColor = System.Drawing.Color.DimGray
        Me.lbl30.Location = New System.Drawing.Point(108, 177)
        Me.lbl30.Name = "lbl30"
        Me.lbl30.Size = New System.Drawing.Size(54, 17)
        Me.lbl30.TabIndex = 59
        Me.lbl30.Text = "30th :"
        Me.lbl30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt30
        '
        Me.txt30.Enabled = False
        Me.txt30.Location = New System.Drawing.Point(162, 174)
        Me.txt30.Name = "txt30"
        Me.txt30.Size = New System.Drawing.Size(50, 20)
        Me.txt30.TabIndex = 30
        '
        'lbl29
        '
        Me.lbl29.ForeColor = System.Drawing.Color.DimGray
        Me.lbl29.Location = New System.Drawing.Point(4, 174)
        Me.lbl29.Name = "lbl29"
        Me.lbl29.Size = New System.Drawing.Size(53, 20)
        Me.lbl29.TabIndex = 57
        Me.lbl29.Text = "29th :"
        Me.lbl29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt29
        '
        Me.txt29.Enabled = False
        Me.txt29.Location = New System.Drawing.Point(57, 174)
        Me.txt29.Name = "txt29"
        Me.txt29.Size = New System.Drawing.Size(50, 20)
        Me.txt29.TabIndex = 29
        '
        'butNew
        '
        Me.butNew.Location = New System.Drawing.Point(574, 220)
        Me.butNew.Name = "butNew"
        Me.butNew.Size = New System.Drawing.Size(87, 23)
        Me.butNew.TabIndex = 62
        Me.butNew.Text = "Add New"
        Me.butNew.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(667, 220)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(87, 23)
        Me.btnCancel.TabIndex = 63
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(-9, 201)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(799, 10)
        Me.GroupBox1.TabIndex = 64
        Me.GroupBox1.TabStop = False
        '
        'frmAE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(780, 255)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.butNew)
        Me.Controls.Add(Me.lbl31)
        Me.Controls.Add(Me.txt31)
        Me.Controls.Add(Me.lbl30)
        Me.Controls.Add(Me.txt30)
        Me.Controls.Add(Me.lbl29)
        Me.Controls.Add(Me.txt29)
        Me.Controls.Add(Me.lbl28)
        Me.Controls.Add(Me.txt28)
        Me.Controls.Add(Me.lbl27)
        Me.Controls.Add(Me.txt27)
        Me.Controls.Add(Me.lbl26)
        Me.Controls.Add(Me.txt26)
        Me.Controls.Add(Me.lbl25)
        Me.Controls.Add(Me.txt25)
        Me.Controls.Add(Me.lbl24)
        Me.Controls.Add(Me.txt24)
        Me.Controls.Add(Me.lbl23)
        Me.Controls.Add(Me.txt23)
        Me.Controls.Add(Me.lbl22)
        Me.Controls.Add(Me.txt22)
        Me.Controls.Add(Me.lbl21)
        Me.Controls.Add(Me.txt21)
        Me.Controls.Add(Me.lbl20)
        Me.Controls.Add(Me.txt20)
        Me.Controls.Add(Me.lbl19)
        Me.Controls.Add(Me.txt19)
        Me.Controls.Add(Me.lbl18)
        Me.Controls.Add(Me.txt18)
        Me.Controls.Add(Me.lbl17)
        Me.Controls.Add(Me.txt17)
        Me.Controls.Add(Me.lbl16)
        Me.Controls.Add(Me.txt16)
        Me.Controls.Add(Me.lbl15)
        Me.Controls.Add(Me.txt15)
        Me.Controls.Add(Me.lbl14)
        Me.Controls.Add(Me.txt14)
        Me.Controls.Add(Me.lbl13)
        Me.Controls.Add(Me.txt13)
        Me.Controls.Add(Me.lbl12)
        Me.Controls.Add(Me.txt12)
        Me.Controls.Add(Me.lbl11)
        Me.Controls.Add(Me.txt11)
        Me.Controls.Add(Me.lbl10)
        Me.Controls.Add(Me.txt10)
        Me.Controls.Add(Me.lbl9)
        Me.Controls.Add(Me.txt9)
        Me.Controls.Add(Me.lbl8)
        Me.Controls.Add(Me.txt8)
        Me.Controls.Add(Me.lbl7)
        Me.Controls.Add(Me.txt7)
        Me.Controls.Add(Me.lbl6)
        Me.Controls.Add(Me.txt6)
        Me.Controls.Add(Me.lbl5)
        Me.Controls.Add(Me.txt5)
        Me.Controls.Add(Me.lbl4)
        Me.Controls.Add(Me.txt4)
        Me.Controls.Add(Me.lbl3)
        Me.Controls.Add(Me.txt3)
        Me.Controls.Add(Me.lbl2)
        Me.Controls.Add(Me.txt2)
        Me.Controls.Add(Me.lbl1)
        Me.Controls.Add(Me.txt1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmAE"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add New"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txt1 As System.Windows.Forms.TextBox
    Friend WithEvents lbl1 As System.Windows.Forms.Label
    Friend WithEvents lbl2 As System.Windows.Forms.Label
    Friend WithEvents txt2 As System.Windows.Forms.TextBox
    Friend WithEvents lbl3 As System.Windows.Forms.Label
    Friend WithEvents txt3 As System.Windows.Forms.TextBox
    Friend WithEvents lbl4 As System.Windows.Forms.Label
    Friend WithEvents txt4 As System.Windows.Forms.TextBox
    Friend WithEvents lbl6 As System.Windows.Forms.Label
    Friend WithEvents txt6 As System.Windows.Forms.TextBox
    Friend WithEvents lbl5 As System.Windows.Forms.Label
    Friend WithEvents txt5 As System.Windows.Forms.TextBox
    Friend WithEvents lbl7 As System.Windows.Forms.Label
    Friend WithEvents txt7 As System.Windows.Forms.TextBox
    Friend WithEvents lbl14 As System.Windows.Forms.Label
    Friend WithEvents txt14 As System.Windows.Forms.TextBox
    Friend WithEvents lbl13 As System.Windows.Forms.Label
    Friend WithEvents txt13 As System.Windows.Forms.TextBox
    Friend WithEvents lbl12 As System.Windows.Forms.Label
    Friend WithEvents txt12 As System.Windows.Forms.TextBox
    Friend WithEvents lbl11 As System.Windows.Forms.Label
    Friend WithEvents txt11 As System.Windows.Forms.TextBox
    Friend WithEvents lbl10 As System.Windows.Forms.Label
    Friend WithEvents txt10 As System.Windows.Forms.TextBox
    Friend WithEvents lbl9 As System.Windows.Forms.Label
    Friend WithEvents txt9 As System.Windows.Forms.TextBox
    Friend WithEvents lbl8 As System.Windows.Forms.Label
    Friend WithEvents txt8 As System.Windows.Forms.TextBox
    Friend WithEvents lbl21 As System.Windows.Forms.Label
    Friend WithEvents txt21 As System.Windows.Forms.TextBox
    Friend WithEvents lbl20 As System.Windows.Forms.Label
    Friend WithEvents txt20 As System.Windows.Forms.TextBox
    Friend WithEvents lbl19 As System.Windows.Forms.Label
    Friend WithEvents txt19 As System.Windows.Forms.TextBox
    Friend WithEvents lbl18 As System.Windows.Forms.Label
    Friend WithEvents txt18 As System.Windows.Forms.TextBox
    Friend WithEvents lbl17 As System.Windows.Forms.Label
    Friend WithEvents txt17 As System.Windows.Forms.TextBox
    Friend WithEvents lbl16 As System.Windows.Forms.Label
    Friend WithEvents txt16 As System.Windows.Forms.TextBox
    Friend WithEvents lbl15 As System.Windows.Forms.Label
    Friend WithEvents txt15 As System.Windows.Forms.TextBox
    Friend WithEvents lbl28 As System.Windows.Forms.Label
    Friend WithEvents txt28 As System.Windows.Forms.TextBox
    Friend WithEvents lbl27 As System.Windows.Forms.Label
    Friend WithEvents txt27 As System.Windows.Forms.TextBox
    Friend WithEvents lbl26 As System.Windows.Forms.Label
    Friend WithEvents txt26 As System.Windows.Forms.TextBox
    Friend WithEvents lbl25 As System.Windows.Forms.Label
    Friend WithEvents txt25 As System.Windows.Forms.TextBox
    Friend WithEvents lbl24 As System.Windows.Forms.Label
    Friend WithEvents txt24 As System.Windows.Forms.TextBox
    Friend WithEvents lbl23 As System.Windows.Forms.Label
    Friend WithEvents txt23 As System.Windows.Forms.TextBox
    Friend WithEvents lbl22 As System.Windows.Forms.Label
    Friend WithEvents txt22 As System.Windows.Forms.TextBox
    Friend WithEvents lbl31 As System.Windows.Forms.Label
    Friend WithEvents txt31 As System.Windows.Forms.TextBox
    Friend WithEvents lbl30 As System.Windows.Forms.Label
    Friend WithEvents txt30 As System.Windows.Forms.TextBox
    Friend WithEvents lbl29 As System.Windows.Forms.Label
    Friend WithEvents txt29 As System.Windows.Forms.TextBox
    Friend WithEvents butNew As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
End Class
