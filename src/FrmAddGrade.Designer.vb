<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAddGrade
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
        Me.TxtIncrement = New System.Windows.Forms.TextBox()
        Me.BtnAddGrade = New System.Windows.Forms.Button()
        Me.RdbA = New System.Windows.Forms.RadioButton()
        Me.RdbB = New System.Windows.Forms.RadioButton()
        Me.RdbC = New System.Windows.Forms.RadioButton()
        Me.RdbD = New System.Windows.Forms.RadioButton()
        Me.RdbE = New System.Windows.Forms.RadioButton()
        Me.ListGrades = New System.Windows.Forms.ListBox()
        Me.BtnReset = New System.Windows.Forms.Button()
        Me.TxtTitle = New System.Windows.Forms.TextBox()
        Me.LblPlaceholder = New System.Windows.Forms.Label()
        Me.BtnScnSht = New System.Windows.Forms.Button()
        Me.lblAvg = New System.Windows.Forms.Label()
        Me.PnlAvg = New System.Windows.Forms.Panel()
        Me.LinAvg = New System.Windows.Forms.PictureBox()
        Me.LabelC = New System.Windows.Forms.Label()
        Me.LabelE = New System.Windows.Forms.Label()
        Me.LabelD = New System.Windows.Forms.Label()
        Me.LabelB = New System.Windows.Forms.Label()
        Me.LabelA = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PnlAvg.SuspendLayout()
        CType(Me.LinAvg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TxtIncrement
        '
        Me.TxtIncrement.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.TxtIncrement.Enabled = False
        Me.TxtIncrement.Font = New System.Drawing.Font("Perpetua Titling MT", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIncrement.Location = New System.Drawing.Point(4, 4)
        Me.TxtIncrement.Margin = New System.Windows.Forms.Padding(6)
        Me.TxtIncrement.Name = "TxtIncrement"
        Me.TxtIncrement.ReadOnly = True
        Me.TxtIncrement.Size = New System.Drawing.Size(128, 77)
        Me.TxtIncrement.TabIndex = 0
        Me.TxtIncrement.Text = "1"
        Me.TxtIncrement.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BtnAddGrade
        '
        Me.BtnAddGrade.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnAddGrade.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAddGrade.Location = New System.Drawing.Point(348, 387)
        Me.BtnAddGrade.Margin = New System.Windows.Forms.Padding(6)
        Me.BtnAddGrade.Name = "BtnAddGrade"
        Me.BtnAddGrade.Size = New System.Drawing.Size(388, 121)
        Me.BtnAddGrade.TabIndex = 4
        Me.BtnAddGrade.Text = "Add Grade"
        Me.BtnAddGrade.UseVisualStyleBackColor = True
        '
        'RdbA
        '
        Me.RdbA.AutoSize = True
        Me.RdbA.BackColor = System.Drawing.Color.White
        Me.RdbA.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdbA.Location = New System.Drawing.Point(328, 254)
        Me.RdbA.Margin = New System.Windows.Forms.Padding(6)
        Me.RdbA.Name = "RdbA"
        Me.RdbA.Size = New System.Drawing.Size(99, 71)
        Me.RdbA.TabIndex = 7
        Me.RdbA.TabStop = True
        Me.RdbA.Text = "A"
        Me.RdbA.UseVisualStyleBackColor = False
        '
        'RdbB
        '
        Me.RdbB.AutoSize = True
        Me.RdbB.BackColor = System.Drawing.Color.White
        Me.RdbB.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdbB.Location = New System.Drawing.Point(502, 254)
        Me.RdbB.Margin = New System.Windows.Forms.Padding(6)
        Me.RdbB.Name = "RdbB"
        Me.RdbB.Size = New System.Drawing.Size(99, 71)
        Me.RdbB.TabIndex = 8
        Me.RdbB.TabStop = True
        Me.RdbB.Text = "B"
        Me.RdbB.UseVisualStyleBackColor = False
        '
        'RdbC
        '
        Me.RdbC.AutoSize = True
        Me.RdbC.BackColor = System.Drawing.Color.White
        Me.RdbC.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdbC.Location = New System.Drawing.Point(696, 254)
        Me.RdbC.Margin = New System.Windows.Forms.Padding(6)
        Me.RdbC.Name = "RdbC"
        Me.RdbC.Size = New System.Drawing.Size(102, 71)
        Me.RdbC.TabIndex = 9
        Me.RdbC.TabStop = True
        Me.RdbC.Text = "C"
        Me.RdbC.UseVisualStyleBackColor = False
        '
        'RdbD
        '
        Me.RdbD.AutoSize = True
        Me.RdbD.BackColor = System.Drawing.Color.White
        Me.RdbD.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdbD.Location = New System.Drawing.Point(892, 254)
        Me.RdbD.Margin = New System.Windows.Forms.Padding(6)
        Me.RdbD.Name = "RdbD"
        Me.RdbD.Size = New System.Drawing.Size(102, 71)
        Me.RdbD.TabIndex = 10
        Me.RdbD.TabStop = True
        Me.RdbD.Text = "D"
        Me.RdbD.UseVisualStyleBackColor = False
        '
        'RdbE
        '
        Me.RdbE.AutoSize = True
        Me.RdbE.BackColor = System.Drawing.Color.White
        Me.RdbE.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RdbE.Location = New System.Drawing.Point(1060, 254)
        Me.RdbE.Margin = New System.Windows.Forms.Padding(6)
        Me.RdbE.Name = "RdbE"
        Me.RdbE.Size = New System.Drawing.Size(99, 71)
        Me.RdbE.TabIndex = 11
        Me.RdbE.TabStop = True
        Me.RdbE.Text = "E"
        Me.RdbE.UseVisualStyleBackColor = False
        '
        'ListGrades
        '
        Me.ListGrades.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListGrades.FormattingEnabled = True
        Me.ListGrades.ItemHeight = 63
        Me.ListGrades.Location = New System.Drawing.Point(32, 435)
        Me.ListGrades.Margin = New System.Windows.Forms.Padding(6)
        Me.ListGrades.Name = "ListGrades"
        Me.ListGrades.SelectionMode = System.Windows.Forms.SelectionMode.None
        Me.ListGrades.Size = New System.Drawing.Size(210, 508)
        Me.ListGrades.TabIndex = 12
        '
        'BtnReset
        '
        Me.BtnReset.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnReset.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReset.Location = New System.Drawing.Point(827, 435)
        Me.BtnReset.Margin = New System.Windows.Forms.Padding(6)
        Me.BtnReset.Name = "BtnReset"
        Me.BtnReset.Size = New System.Drawing.Size(272, 73)
        Me.BtnReset.TabIndex = 16
        Me.BtnReset.Text = "RESET"
        Me.BtnReset.UseVisualStyleBackColor = True
        '
        'TxtTitle
        '
        Me.TxtTitle.AllowDrop = True
        Me.TxtTitle.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTitle.Location = New System.Drawing.Point(280, 123)
        Me.TxtTitle.Margin = New System.Windows.Forms.Padding(6)
        Me.TxtTitle.Name = "TxtTitle"
        Me.TxtTitle.Size = New System.Drawing.Size(984, 87)
        Me.TxtTitle.TabIndex = 17
        Me.TxtTitle.TabStop = False
        '
        'LblPlaceholder
        '
        Me.LblPlaceholder.AutoSize = True
        Me.LblPlaceholder.BackColor = System.Drawing.Color.White
        Me.LblPlaceholder.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPlaceholder.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.LblPlaceholder.Location = New System.Drawing.Point(346, 152)
        Me.LblPlaceholder.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.LblPlaceholder.Name = "LblPlaceholder"
        Me.LblPlaceholder.Size = New System.Drawing.Size(297, 48)
        Me.LblPlaceholder.TabIndex = 19
        Me.LblPlaceholder.Text = "Title (Optional)"
        '
        'BtnScnSht
        '
        Me.BtnScnSht.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnScnSht.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnScnSht.Location = New System.Drawing.Point(608, 969)
        Me.BtnScnSht.Margin = New System.Windows.Forms.Padding(6)
        Me.BtnScnSht.Name = "BtnScnSht"
        Me.BtnScnSht.Size = New System.Drawing.Size(386, 73)
        Me.BtnScnSht.TabIndex = 20
        Me.BtnScnSht.Text = "Save Screenshot"
        Me.BtnScnSht.UseVisualStyleBackColor = True
        '
        'lblAvg
        '
        Me.lblAvg.AutoSize = True
        Me.lblAvg.BackColor = System.Drawing.Color.Transparent
        Me.lblAvg.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.125!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAvg.Location = New System.Drawing.Point(616, 741)
        Me.lblAvg.Name = "lblAvg"
        Me.lblAvg.Size = New System.Drawing.Size(326, 51)
        Me.lblAvg.TabIndex = 27
        Me.lblAvg.Text = "Average Grade"
        '
        'PnlAvg
        '
        Me.PnlAvg.BackColor = System.Drawing.Color.White
        Me.PnlAvg.Controls.Add(Me.LinAvg)
        Me.PnlAvg.Location = New System.Drawing.Point(271, 685)
        Me.PnlAvg.Name = "PnlAvg"
        Me.PnlAvg.Size = New System.Drawing.Size(1000, 39)
        Me.PnlAvg.TabIndex = 28
        '
        'LinAvg
        '
        Me.LinAvg.BackColor = System.Drawing.Color.Blue
        Me.LinAvg.Location = New System.Drawing.Point(377, 3)
        Me.LinAvg.Name = "LinAvg"
        Me.LinAvg.Size = New System.Drawing.Size(10, 139)
        Me.LinAvg.TabIndex = 32
        Me.LinAvg.TabStop = False
        '
        'LabelC
        '
        Me.LabelC.AutoSize = True
        Me.LabelC.BackColor = System.Drawing.Color.Transparent
        Me.LabelC.Font = New System.Drawing.Font("Microsoft Sans Serif", 22.125!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelC.Location = New System.Drawing.Point(743, 615)
        Me.LabelC.Name = "LabelC"
        Me.LabelC.Size = New System.Drawing.Size(73, 67)
        Me.LabelC.TabIndex = 31
        Me.LabelC.Text = "C"
        '
        'LabelE
        '
        Me.LabelE.AutoSize = True
        Me.LabelE.BackColor = System.Drawing.Color.Transparent
        Me.LabelE.Font = New System.Drawing.Font("Microsoft Sans Serif", 22.125!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelE.Location = New System.Drawing.Point(1234, 615)
        Me.LabelE.Name = "LabelE"
        Me.LabelE.Size = New System.Drawing.Size(69, 67)
        Me.LabelE.TabIndex = 30
        Me.LabelE.Text = "E"
        '
        'LabelD
        '
        Me.LabelD.AutoSize = True
        Me.LabelD.BackColor = System.Drawing.Color.Transparent
        Me.LabelD.Font = New System.Drawing.Font("Microsoft Sans Serif", 22.125!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelD.Location = New System.Drawing.Point(994, 615)
        Me.LabelD.Name = "LabelD"
        Me.LabelD.Size = New System.Drawing.Size(73, 67)
        Me.LabelD.TabIndex = 29
        Me.LabelD.Text = "D"
        '
        'LabelB
        '
        Me.LabelB.AutoSize = True
        Me.LabelB.BackColor = System.Drawing.Color.Transparent
        Me.LabelB.Font = New System.Drawing.Font("Microsoft Sans Serif", 22.125!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelB.Location = New System.Drawing.Point(491, 615)
        Me.LabelB.Name = "LabelB"
        Me.LabelB.Size = New System.Drawing.Size(69, 67)
        Me.LabelB.TabIndex = 28
        Me.LabelB.Text = "B"
        '
        'LabelA
        '
        Me.LabelA.AutoSize = True
        Me.LabelA.BackColor = System.Drawing.Color.Transparent
        Me.LabelA.Font = New System.Drawing.Font("Microsoft Sans Serif", 22.125!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelA.Location = New System.Drawing.Point(251, 615)
        Me.LabelA.Name = "LabelA"
        Me.LabelA.Size = New System.Drawing.Size(69, 67)
        Me.LabelA.TabIndex = 27
        Me.LabelA.Text = "A"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.875!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(496, 804)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(609, 159)
        Me.Label1.TabIndex = 32
        Me.Label1.Text = "This average is a guide. Teacher discretion must have final say"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FrmAddGrade
        '
        Me.AcceptButton = Me.BtnAddGrade
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1818, 1135)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PnlAvg)
        Me.Controls.Add(Me.LabelC)
        Me.Controls.Add(Me.lblAvg)
        Me.Controls.Add(Me.LabelE)
        Me.Controls.Add(Me.BtnScnSht)
        Me.Controls.Add(Me.LabelD)
        Me.Controls.Add(Me.LblPlaceholder)
        Me.Controls.Add(Me.LabelB)
        Me.Controls.Add(Me.TxtTitle)
        Me.Controls.Add(Me.LabelA)
        Me.Controls.Add(Me.BtnReset)
        Me.Controls.Add(Me.ListGrades)
        Me.Controls.Add(Me.RdbE)
        Me.Controls.Add(Me.RdbD)
        Me.Controls.Add(Me.RdbC)
        Me.Controls.Add(Me.RdbB)
        Me.Controls.Add(Me.RdbA)
        Me.Controls.Add(Me.BtnAddGrade)
        Me.Controls.Add(Me.TxtIncrement)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(6)
        Me.Name = "FrmAddGrade"
        Me.Text = "Grade Averager"
        Me.PnlAvg.ResumeLayout(False)
        CType(Me.LinAvg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TxtIncrement As System.Windows.Forms.TextBox
    Friend WithEvents BtnAddGrade As System.Windows.Forms.Button
    Friend WithEvents RdbA As System.Windows.Forms.RadioButton
    Friend WithEvents RdbB As System.Windows.Forms.RadioButton
    Friend WithEvents RdbC As System.Windows.Forms.RadioButton
    Friend WithEvents RdbD As System.Windows.Forms.RadioButton
    Friend WithEvents RdbE As System.Windows.Forms.RadioButton
    Friend WithEvents ListGrades As System.Windows.Forms.ListBox
    Friend WithEvents BtnReset As System.Windows.Forms.Button
    Friend WithEvents TxtTitle As System.Windows.Forms.TextBox
    Friend WithEvents LblPlaceholder As System.Windows.Forms.Label
    Friend WithEvents BtnScnSht As System.Windows.Forms.Button
    Friend WithEvents lblAvg As System.Windows.Forms.Label
    Friend WithEvents PnlAvg As System.Windows.Forms.Panel
    Friend WithEvents LabelC As System.Windows.Forms.Label
    Friend WithEvents LabelE As System.Windows.Forms.Label
    Friend WithEvents LabelD As System.Windows.Forms.Label
    Friend WithEvents LabelB As System.Windows.Forms.Label
    Friend WithEvents LabelA As System.Windows.Forms.Label
    Friend WithEvents LinAvg As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
