<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainWindow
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainWindow))
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.txtHojd = New diysark.TextBox()
        Me.txtBredd = New diysark.TextBox()
        Me.txtLength = New diysark.TextBox()
        Me.txtFloors = New diysark.TextBox()
        Me.txtLagringProcent = New diysark.TextBox()
        Me.txtRenaArter = New diysark.TextBox()
        Me.txtOrenaArter = New diysark.TextBox()
        Me.SuspendLayout()
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.ListView1.FullRowSelect = True
        Me.ListView1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView1.Location = New System.Drawing.Point(200, 8)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Scrollable = False
        Me.ListView1.Size = New System.Drawing.Size(265, 328)
        Me.ListView1.TabIndex = 7
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Parameter"
        Me.ColumnHeader1.Width = 70
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Värde"
        Me.ColumnHeader2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader2.Width = 192
        '
        'txtHojd
        '
        Me.txtHojd.Caption = "Arkens höjd:"
        Me.txtHojd.Location = New System.Drawing.Point(8, 104)
        Me.txtHojd.Max = 1.7976931348623157E+308R
        Me.txtHojd.Min = 0.01R
        Me.txtHojd.Name = "txtHojd"
        Me.txtHojd.Rounded = False
        Me.txtHojd.Size = New System.Drawing.Size(230, 39)
        Me.txtHojd.TabIndex = 2
        Me.txtHojd.Unit = "m"
        Me.txtHojd.Value = 15.0R
        '
        'txtBredd
        '
        Me.txtBredd.Caption = "Arkens bredd:"
        Me.txtBredd.Location = New System.Drawing.Point(8, 8)
        Me.txtBredd.Max = 1.7976931348623157E+308R
        Me.txtBredd.Min = 0.01R
        Me.txtBredd.Name = "txtBredd"
        Me.txtBredd.Rounded = False
        Me.txtBredd.Size = New System.Drawing.Size(230, 39)
        Me.txtBredd.TabIndex = 0
        Me.txtBredd.Unit = "m"
        Me.txtBredd.Value = 25.0R
        '
        'txtLength
        '
        Me.txtLength.Caption = "Arkens längd:"
        Me.txtLength.Location = New System.Drawing.Point(8, 56)
        Me.txtLength.Max = 1.7976931348623157E+308R
        Me.txtLength.Min = 0.01R
        Me.txtLength.Name = "txtLength"
        Me.txtLength.Rounded = False
        Me.txtLength.Size = New System.Drawing.Size(230, 39)
        Me.txtLength.TabIndex = 1
        Me.txtLength.Unit = "m"
        Me.txtLength.Value = 150.0R
        '
        'txtFloors
        '
        Me.txtFloors.Caption = "Antal våningar:"
        Me.txtFloors.Location = New System.Drawing.Point(8, 152)
        Me.txtFloors.Max = 1.7976931348623157E+308R
        Me.txtFloors.Min = 1.0R
        Me.txtFloors.Name = "txtFloors"
        Me.txtFloors.Rounded = True
        Me.txtFloors.Size = New System.Drawing.Size(230, 39)
        Me.txtFloors.TabIndex = 3
        Me.txtFloors.Unit = "st"
        Me.txtFloors.Value = 3.0R
        '
        'txtLagringProcent
        '
        Me.txtLagringProcent.Caption = "Lagringsutrymme och biyta:"
        Me.txtLagringProcent.Location = New System.Drawing.Point(8, 200)
        Me.txtLagringProcent.Max = 99.99R
        Me.txtLagringProcent.Min = 0.01R
        Me.txtLagringProcent.Name = "txtLagringProcent"
        Me.txtLagringProcent.Rounded = False
        Me.txtLagringProcent.Size = New System.Drawing.Size(230, 39)
        Me.txtLagringProcent.TabIndex = 4
        Me.txtLagringProcent.Unit = "%"
        Me.txtLagringProcent.Value = 60.0R
        '
        'txtRenaArter
        '
        Me.txtRenaArter.Caption = "Antal rena arter eller fåglar:"
        Me.txtRenaArter.Location = New System.Drawing.Point(8, 248)
        Me.txtRenaArter.Max = 1.7976931348623157E+308R
        Me.txtRenaArter.Min = 1.0R
        Me.txtRenaArter.Name = "txtRenaArter"
        Me.txtRenaArter.Rounded = True
        Me.txtRenaArter.Size = New System.Drawing.Size(230, 39)
        Me.txtRenaArter.TabIndex = 5
        Me.txtRenaArter.Unit = "st"
        Me.txtRenaArter.Value = 60000.0R
        '
        'txtOrenaArter
        '
        Me.txtOrenaArter.Caption = "Antal orena arter:"
        Me.txtOrenaArter.Location = New System.Drawing.Point(8, 296)
        Me.txtOrenaArter.Max = 1.7976931348623157E+308R
        Me.txtOrenaArter.Min = 1.0R
        Me.txtOrenaArter.Name = "txtOrenaArter"
        Me.txtOrenaArter.Rounded = True
        Me.txtOrenaArter.Size = New System.Drawing.Size(230, 39)
        Me.txtOrenaArter.TabIndex = 6
        Me.txtOrenaArter.Unit = "st"
        Me.txtOrenaArter.Value = 140000.0R
        '
        'MainWindow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(474, 344)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.txtHojd)
        Me.Controls.Add(Me.txtBredd)
        Me.Controls.Add(Me.txtLength)
        Me.Controls.Add(Me.txtFloors)
        Me.Controls.Add(Me.txtLagringProcent)
        Me.Controls.Add(Me.txtRenaArter)
        Me.Controls.Add(Me.txtOrenaArter)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "MainWindow"
        Me.Text = "Do-It-Yourself-Ark 1.1"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtBredd As diysark.TextBox
    Friend WithEvents txtHojd As diysark.TextBox
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtLength As diysark.TextBox
    Friend WithEvents txtFloors As diysark.TextBox
    Friend WithEvents txtLagringProcent As diysark.TextBox
    Friend WithEvents txtRenaArter As diysark.TextBox
    Friend WithEvents txtOrenaArter As diysark.TextBox
End Class
