<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_Main
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TXT_Formula = New System.Windows.Forms.TextBox()
        Me.TXT_Result = New System.Windows.Forms.TextBox()
        Me.CMD_Eval = New System.Windows.Forms.Button()
        Me.TXT_Err = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TXT_ResultB = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.CMD_RegisterActiveX = New System.Windows.Forms.Button()
        Me.CMD_Eval3 = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TXT_Formula2 = New System.Windows.Forms.TextBox()
        Me.TXT_Err2 = New System.Windows.Forms.TextBox()
        Me.TXT_Result2 = New System.Windows.Forms.TextBox()
        Me.CMD_Eval2 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TXT_Formula
        '
        Me.TXT_Formula.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom)  _
            Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TXT_Formula.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_Formula.Location = New System.Drawing.Point(3, 21)
        Me.TXT_Formula.Multiline = True
        Me.TXT_Formula.Name = "TXT_Formula"
        Me.TXT_Formula.Size = New System.Drawing.Size(405, 110)
        Me.TXT_Formula.TabIndex = 0
        Me.TXT_Formula.Text = "(166.2345).toFixed(2).replace(""."","","")"
        '
        'TXT_Result
        '
        Me.TXT_Result.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TXT_Result.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_Result.Location = New System.Drawing.Point(464, 21)
        Me.TXT_Result.Multiline = True
        Me.TXT_Result.Name = "TXT_Result"
        Me.TXT_Result.Size = New System.Drawing.Size(205, 22)
        Me.TXT_Result.TabIndex = 1
        '
        'CMD_Eval
        '
        Me.CMD_Eval.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CMD_Eval.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.CMD_Eval.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CMD_Eval.Location = New System.Drawing.Point(414, 21)
        Me.CMD_Eval.Name = "CMD_Eval"
        Me.CMD_Eval.Size = New System.Drawing.Size(44, 22)
        Me.CMD_Eval.TabIndex = 2
        Me.CMD_Eval.Text = "EVAL"
        Me.CMD_Eval.UseVisualStyleBackColor = True
        '
        'TXT_Err
        '
        Me.TXT_Err.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TXT_Err.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_Err.Location = New System.Drawing.Point(414, 71)
        Me.TXT_Err.Multiline = True
        Me.TXT_Err.Name = "TXT_Err"
        Me.TXT_Err.Size = New System.Drawing.Size(255, 60)
        Me.TXT_Err.TabIndex = 3
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TXT_ResultB)
        Me.Panel1.Controls.Add(Me.TextBox2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.TXT_Formula)
        Me.Panel1.Controls.Add(Me.TXT_Err)
        Me.Panel1.Controls.Add(Me.TXT_Result)
        Me.Panel1.Controls.Add(Me.CMD_Eval)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(672, 189)
        Me.Panel1.TabIndex = 4
        '
        'TXT_ResultB
        '
        Me.TXT_ResultB.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TXT_ResultB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_ResultB.Location = New System.Drawing.Point(464, 44)
        Me.TXT_ResultB.Multiline = True
        Me.TXT_ResultB.Name = "TXT_ResultB"
        Me.TXT_ResultB.Size = New System.Drawing.Size(205, 22)
        Me.TXT_ResultB.TabIndex = 12
        '
        'TextBox2
        '
        Me.TextBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox2.BackColor = System.Drawing.Color.LightGray
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox2.Location = New System.Drawing.Point(3, 137)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(666, 49)
        Me.TextBox2.TabIndex = 11
        Me.TextBox2.Text = "http://msdn.microsoft.com/library/deu/default.asp?url=/library/DEU/jscript7/html/j" & _
    "soriprogrammingwithjscriptnet.asp" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "https://www.w3schools.com/js/default.asp"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(672, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "JScript (BELRALIN-Default)"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.CMD_RegisterActiveX)
        Me.Panel2.Controls.Add(Me.CMD_Eval3)
        Me.Panel2.Controls.Add(Me.TextBox1)
        Me.Panel2.Controls.Add(Me.TXT_Formula2)
        Me.Panel2.Controls.Add(Me.TXT_Err2)
        Me.Panel2.Controls.Add(Me.TXT_Result2)
        Me.Panel2.Controls.Add(Me.CMD_Eval2)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 193)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(672, 258)
        Me.Panel2.TabIndex = 5
        '
        'CMD_RegisterActiveX
        '
        Me.CMD_RegisterActiveX.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CMD_RegisterActiveX.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.CMD_RegisterActiveX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CMD_RegisterActiveX.Location = New System.Drawing.Point(414, 72)
        Me.CMD_RegisterActiveX.Name = "CMD_RegisterActiveX"
        Me.CMD_RegisterActiveX.Size = New System.Drawing.Size(44, 22)
        Me.CMD_RegisterActiveX.TabIndex = 12
        Me.CMD_RegisterActiveX.Text = "REG"
        Me.CMD_RegisterActiveX.UseVisualStyleBackColor = True
        '
        'CMD_Eval3
        '
        Me.CMD_Eval3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CMD_Eval3.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.CMD_Eval3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CMD_Eval3.Location = New System.Drawing.Point(414, 44)
        Me.CMD_Eval3.Name = "CMD_Eval3"
        Me.CMD_Eval3.Size = New System.Drawing.Size(44, 22)
        Me.CMD_Eval3.TabIndex = 11
        Me.CMD_Eval3.Text = "EVAL 3"
        Me.CMD_Eval3.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox1.BackColor = System.Drawing.Color.LightGray
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.Location = New System.Drawing.Point(3, 206)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(666, 49)
        Me.TextBox1.TabIndex = 10
        Me.TextBox1.Text = "http://blog.example/articles/dotnetscripting.aspx"
        '
        'TXT_Formula2
        '
        Me.TXT_Formula2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom)  _
            Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TXT_Formula2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_Formula2.Location = New System.Drawing.Point(3, 16)
        Me.TXT_Formula2.Multiline = True
        Me.TXT_Formula2.Name = "TXT_Formula2"
        Me.TXT_Formula2.Size = New System.Drawing.Size(405, 184)
        Me.TXT_Formula2.TabIndex = 6
        Me.TXT_Formula2.Text = "trim(VBX_iif(VBX_StartsWithNumber(left(""A 123"",2)),""A"",mid(""A 123"",2)))"
        '
        'TXT_Err2
        '
        Me.TXT_Err2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TXT_Err2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_Err2.Location = New System.Drawing.Point(464, 44)
        Me.TXT_Err2.Multiline = True
        Me.TXT_Err2.Name = "TXT_Err2"
        Me.TXT_Err2.Size = New System.Drawing.Size(205, 156)
        Me.TXT_Err2.TabIndex = 9
        '
        'TXT_Result2
        '
        Me.TXT_Result2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TXT_Result2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TXT_Result2.Location = New System.Drawing.Point(464, 16)
        Me.TXT_Result2.Multiline = True
        Me.TXT_Result2.Name = "TXT_Result2"
        Me.TXT_Result2.Size = New System.Drawing.Size(205, 22)
        Me.TXT_Result2.TabIndex = 7
        '
        'CMD_Eval2
        '
        Me.CMD_Eval2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CMD_Eval2.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.CMD_Eval2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CMD_Eval2.Location = New System.Drawing.Point(414, 16)
        Me.CMD_Eval2.Name = "CMD_Eval2"
        Me.CMD_Eval2.Size = New System.Drawing.Size(44, 22)
        Me.CMD_Eval2.TabIndex = 8
        Me.CMD_Eval2.Text = "EVAL 2"
        Me.CMD_Eval2.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(672, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "COM Microsoft Script Control (BELRALIN-Import/Export)"
        '
        'Splitter1
        '
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter1.Location = New System.Drawing.Point(0, 189)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(672, 4)
        Me.Splitter1.TabIndex = 6
        Me.Splitter1.TabStop = False
        '
        'F_Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(672, 451)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "F_Main"
        Me.Text = "Main"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TXT_Formula As System.Windows.Forms.TextBox
    Friend WithEvents TXT_Result As System.Windows.Forms.TextBox
    Friend WithEvents CMD_Eval As System.Windows.Forms.Button
    Friend WithEvents TXT_Err As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents TXT_Formula2 As System.Windows.Forms.TextBox
    Friend WithEvents TXT_Err2 As System.Windows.Forms.TextBox
    Friend WithEvents TXT_Result2 As System.Windows.Forms.TextBox
    Friend WithEvents CMD_Eval2 As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents CMD_Eval3 As System.Windows.Forms.Button
    Friend WithEvents CMD_RegisterActiveX As System.Windows.Forms.Button
    Friend WithEvents TXT_ResultB As System.Windows.Forms.TextBox

End Class
