<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnSubmit = New System.Windows.Forms.Button
        Me.lbxSection = New System.Windows.Forms.ListBox
        Me.lbxTownship = New System.Windows.Forms.ListBox
        Me.lbxRange = New System.Windows.Forms.ListBox
        Me.lbxMeridian = New System.Windows.Forms.ListBox
        Me.lbxState = New System.Windows.Forms.ListBox
        Me.lbxNorthSouth = New System.Windows.Forms.ListBox
        Me.lbxEastWest = New System.Windows.Forms.ListBox
        Me.cbxHalfTownship = New System.Windows.Forms.CheckBox
        Me.cbxHalfRange = New System.Windows.Forms.CheckBox
        Me.rbtnDegMin = New System.Windows.Forms.RadioButton
        Me.rbtnDegOnly = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.tbxSolution = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'btnSubmit
        '
        Me.btnSubmit.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSubmit.Location = New System.Drawing.Point(85, 1)
        Me.btnSubmit.Name = "btnSubmit"
        Me.btnSubmit.Size = New System.Drawing.Size(46, 30)
        Me.btnSubmit.TabIndex = 0
        Me.btnSubmit.Text = "Submit"
        Me.btnSubmit.UseVisualStyleBackColor = True
        '
        'lbxSection
        '
        Me.lbxSection.FormattingEnabled = True
        Me.lbxSection.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36"})
        Me.lbxSection.Location = New System.Drawing.Point(90, 45)
        Me.lbxSection.Name = "lbxSection"
        Me.lbxSection.Size = New System.Drawing.Size(38, 238)
        Me.lbxSection.TabIndex = 1
        '
        'lbxTownship
        '
        Me.lbxTownship.FormattingEnabled = True
        Me.lbxTownship.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99", "100", "101", "102", "103", "104", "105", "106", "107", "108", "109", "110", "111", "112", "113", "114", "115", "116", "117", "118", "119", "120", "121", "122", "123", "124", "125", "126", "127", "128", "129", "130", "131", "132", "133", "134", "135", "136", "137", "138", "139", "140", "141", "142", "143", "144", "145", "146", "147", "148", "149", "150", "151", "152", "153", "154", "155", "156", "157", "158", "159", "160", "161", "162", "163", "164", "165", "166", "167", "168", "169", "170"})
        Me.lbxTownship.Location = New System.Drawing.Point(-3, 45)
        Me.lbxTownship.Name = "lbxTownship"
        Me.lbxTownship.Size = New System.Drawing.Size(42, 238)
        Me.lbxTownship.TabIndex = 2
        '
        'lbxRange
        '
        Me.lbxRange.FormattingEnabled = True
        Me.lbxRange.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99", "100", "101", "102", "103", "104", "105", "106", "107", "108", "109", "110", "111", "112", "113", "114", "115", "116", "117", "118", "119", "120", "121", "122", "123", "124", "125", "126"})
        Me.lbxRange.Location = New System.Drawing.Point(45, 45)
        Me.lbxRange.Name = "lbxRange"
        Me.lbxRange.Size = New System.Drawing.Size(42, 238)
        Me.lbxRange.TabIndex = 3
        '
        'lbxMeridian
        '
        Me.lbxMeridian.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbxMeridian.FormattingEnabled = True
        Me.lbxMeridian.ItemHeight = 12
        Me.lbxMeridian.Items.AddRange(New Object() {"?", "Black Hills", "Boise", "Chickasaw", "Cimarron", "Fifth Principle", "Gila & Salt River", "Humbolt", "Indian", "Mt. Diablo", "Navajo", "New Mexico", "Principle", "Salt Lake", "Sixth Principle", "San Bernardino", "Uinta", "Ute", "Willamette", "Wind River"})
        Me.lbxMeridian.Location = New System.Drawing.Point(130, 45)
        Me.lbxMeridian.Name = "lbxMeridian"
        Me.lbxMeridian.Size = New System.Drawing.Size(74, 244)
        Me.lbxMeridian.TabIndex = 4
        '
        'lbxState
        '
        Me.lbxState.FormattingEnabled = True
        Me.lbxState.Items.AddRange(New Object() {"?", "AR", "AZ", "CA", "CO", "ID", "KS", "MT", "ND", "NE", "NM", "NV", "OK", "OR", "SD", "UT", "WA", "WY"})
        Me.lbxState.Location = New System.Drawing.Point(208, 45)
        Me.lbxState.Name = "lbxState"
        Me.lbxState.Size = New System.Drawing.Size(33, 238)
        Me.lbxState.TabIndex = 5
        '
        'lbxNorthSouth
        '
        Me.lbxNorthSouth.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbxNorthSouth.FormattingEnabled = True
        Me.lbxNorthSouth.Items.AddRange(New Object() {"North", "South"})
        Me.lbxNorthSouth.Location = New System.Drawing.Point(5, 1)
        Me.lbxNorthSouth.Name = "lbxNorthSouth"
        Me.lbxNorthSouth.Size = New System.Drawing.Size(34, 30)
        Me.lbxNorthSouth.TabIndex = 6
        '
        'lbxEastWest
        '
        Me.lbxEastWest.FormattingEnabled = True
        Me.lbxEastWest.Items.AddRange(New Object() {"East", "West"})
        Me.lbxEastWest.Location = New System.Drawing.Point(45, 1)
        Me.lbxEastWest.Name = "lbxEastWest"
        Me.lbxEastWest.Size = New System.Drawing.Size(38, 30)
        Me.lbxEastWest.TabIndex = 7
        '
        'cbxHalfTownship
        '
        Me.cbxHalfTownship.AutoSize = True
        Me.cbxHalfTownship.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxHalfTownship.Location = New System.Drawing.Point(3, 294)
        Me.cbxHalfTownship.Name = "cbxHalfTownship"
        Me.cbxHalfTownship.Size = New System.Drawing.Size(37, 16)
        Me.cbxHalfTownship.TabIndex = 8
        Me.cbxHalfTownship.Text = "1/2"
        Me.cbxHalfTownship.UseVisualStyleBackColor = True
        '
        'cbxHalfRange
        '
        Me.cbxHalfRange.AutoSize = True
        Me.cbxHalfRange.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbxHalfRange.Location = New System.Drawing.Point(46, 295)
        Me.cbxHalfRange.Name = "cbxHalfRange"
        Me.cbxHalfRange.Size = New System.Drawing.Size(37, 16)
        Me.cbxHalfRange.TabIndex = 9
        Me.cbxHalfRange.Text = "1/2"
        Me.cbxHalfRange.UseVisualStyleBackColor = True
        '
        'rbtnDegMin
        '
        Me.rbtnDegMin.AutoSize = True
        Me.rbtnDegMin.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtnDegMin.Location = New System.Drawing.Point(130, 290)
        Me.rbtnDegMin.Name = "rbtnDegMin"
        Me.rbtnDegMin.Size = New System.Drawing.Size(95, 16)
        Me.rbtnDegMin.TabIndex = 10
        Me.rbtnDegMin.TabStop = True
        Me.rbtnDegMin.Text = "Degrees/Minutes"
        Me.rbtnDegMin.UseVisualStyleBackColor = True
        '
        'rbtnDegOnly
        '
        Me.rbtnDegOnly.AutoSize = True
        Me.rbtnDegOnly.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtnDegOnly.Location = New System.Drawing.Point(130, 304)
        Me.rbtnDegOnly.Name = "rbtnDegOnly"
        Me.rbtnDegOnly.Size = New System.Drawing.Size(79, 16)
        Me.rbtnDegOnly.TabIndex = 11
        Me.rbtnDegOnly.TabStop = True
        Me.rbtnDegOnly.Text = "Degrees Only"
        Me.rbtnDegOnly.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(44, 310)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(28, 12)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "or 3/4"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(0, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(236, 12)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Twnshp      Range         Section         Meridian                 State"
        '
        'tbxSolution
        '
        Me.tbxSolution.Location = New System.Drawing.Point(5, 325)
        Me.tbxSolution.Multiline = True
        Me.tbxSolution.Name = "tbxSolution"
        Me.tbxSolution.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbxSolution.Size = New System.Drawing.Size(233, 92)
        Me.tbxSolution.TabIndex = 15
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(244, 425)
        Me.Controls.Add(Me.tbxSolution)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.rbtnDegOnly)
        Me.Controls.Add(Me.rbtnDegMin)
        Me.Controls.Add(Me.cbxHalfRange)
        Me.Controls.Add(Me.cbxHalfTownship)
        Me.Controls.Add(Me.lbxEastWest)
        Me.Controls.Add(Me.lbxNorthSouth)
        Me.Controls.Add(Me.lbxState)
        Me.Controls.Add(Me.lbxMeridian)
        Me.Controls.Add(Me.lbxRange)
        Me.Controls.Add(Me.lbxTownship)
        Me.Controls.Add(Me.lbxSection)
        Me.Controls.Add(Me.btnSubmit)
        Me.Name = "Form1"
        Me.Text = "TRS2LL v04/28/08"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnSubmit As System.Windows.Forms.Button
    Friend WithEvents lbxSection As System.Windows.Forms.ListBox
    Friend WithEvents lbxTownship As System.Windows.Forms.ListBox
    Friend WithEvents lbxRange As System.Windows.Forms.ListBox
    Friend WithEvents lbxMeridian As System.Windows.Forms.ListBox
    Friend WithEvents lbxState As System.Windows.Forms.ListBox
    Friend WithEvents lbxNorthSouth As System.Windows.Forms.ListBox
    Friend WithEvents lbxEastWest As System.Windows.Forms.ListBox
    Friend WithEvents cbxHalfTownship As System.Windows.Forms.CheckBox
    Friend WithEvents cbxHalfRange As System.Windows.Forms.CheckBox
    Friend WithEvents rbtnDegMin As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnDegOnly As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tbxSolution As System.Windows.Forms.TextBox

End Class
