Partial Public Class MEN020F010
    Inherits MEN000F020

#Region "Windows フォーム デザイナーで生成されたコード "

    'メモ:以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        '
        'lbl359MEN020F010
        '
        Me.lbl359MEN020F010.Name = "lbl359MEN020F010"
        Me.lbl359MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl359MEN020F010.TabIndex = 0
        Me.lbl359MEN020F010.Text = "補足項目１内容７２"
        '
        'lbl358MEN020F010
        '
        Me.lbl358MEN020F010.AutoEllipsis = True
        Me.lbl358MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl358MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl358MEN020F010.Location = New System.Drawing.Point(887, 257)
        Me.lbl358MEN020F010.Name = "lbl358MEN020F010"
        Me.lbl358MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl358MEN020F010.TabIndex = 0
        Me.lbl358MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl357MEN020F010
        '
        Me.lbl357MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl357MEN020F010.Location = New System.Drawing.Point(697, 261)
        Me.lbl357MEN020F010.Name = "lbl357MEN020F010"
        Me.lbl357MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl357MEN020F010.TabIndex = 0
        Me.lbl357MEN020F010.Text = "補足項目１内容７１"
        '
        'lbl356MEN020F010
        '
        Me.lbl356MEN020F010.AutoEllipsis = True
        Me.lbl356MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl356MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl356MEN020F010.Location = New System.Drawing.Point(887, 232)
        Me.lbl356MEN020F010.Name = "lbl356MEN020F010"
        Me.lbl356MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl356MEN020F010.TabIndex = 0
        Me.lbl356MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl355MEN020F010
        '
        Me.lbl355MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl355MEN020F010.Location = New System.Drawing.Point(697, 236)
        Me.lbl355MEN020F010.Name = "lbl355MEN020F010"
        Me.lbl355MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl355MEN020F010.TabIndex = 0
        Me.lbl355MEN020F010.Text = "補足項目１内容７０"
        '
        'lbl354MEN020F010
        '
        Me.lbl354MEN020F010.AutoEllipsis = True
        Me.lbl354MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl354MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl354MEN020F010.Location = New System.Drawing.Point(887, 207)
        Me.lbl354MEN020F010.Name = "lbl354MEN020F010"
        Me.lbl354MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl354MEN020F010.TabIndex = 0
        Me.lbl354MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl353MEN020F010
        '
        Me.lbl353MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl353MEN020F010.Location = New System.Drawing.Point(697, 211)
        Me.lbl353MEN020F010.Name = "lbl353MEN020F010"
        Me.lbl353MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl353MEN020F010.TabIndex = 0
        Me.lbl353MEN020F010.Text = "補足項目１内容６９"
        '
        'lbl352MEN020F010
        '
        Me.lbl352MEN020F010.AutoEllipsis = True
        Me.lbl352MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl352MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl352MEN020F010.Location = New System.Drawing.Point(887, 182)
        Me.lbl352MEN020F010.Name = "lbl352MEN020F010"
        Me.lbl352MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl352MEN020F010.TabIndex = 0
        Me.lbl352MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl351MEN020F010
        '
        Me.lbl351MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl351MEN020F010.Location = New System.Drawing.Point(697, 186)
        Me.lbl351MEN020F010.Name = "lbl351MEN020F010"
        Me.lbl351MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl351MEN020F010.TabIndex = 0
        Me.lbl351MEN020F010.Text = "補足項目１内容６８"
        '
        'lbl350MEN020F010
        '
        Me.lbl350MEN020F010.AutoEllipsis = True
        Me.lbl350MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl350MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl350MEN020F010.Location = New System.Drawing.Point(887, 157)
        Me.lbl350MEN020F010.Name = "lbl350MEN020F010"
        Me.lbl350MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl350MEN020F010.TabIndex = 0
        Me.lbl350MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl349MEN020F010
        '
        Me.lbl349MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl349MEN020F010.Location = New System.Drawing.Point(697, 161)
        Me.lbl349MEN020F010.Name = "lbl349MEN020F010"
        Me.lbl349MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl349MEN020F010.TabIndex = 0
        Me.lbl349MEN020F010.Text = "補足項目１内容６７"
        '
        'lbl348MEN020F010
        '
        Me.lbl348MEN020F010.AutoEllipsis = True
        Me.lbl348MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl348MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl348MEN020F010.Location = New System.Drawing.Point(887, 132)
        Me.lbl348MEN020F010.Name = "lbl348MEN020F010"
        Me.lbl348MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl348MEN020F010.TabIndex = 0
        Me.lbl348MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl347MEN020F010
        '
        Me.lbl347MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl347MEN020F010.Location = New System.Drawing.Point(697, 136)
        Me.lbl347MEN020F010.Name = "lbl347MEN020F010"
        Me.lbl347MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl347MEN020F010.TabIndex = 0
        Me.lbl347MEN020F010.Text = "補足項目１内容６６"
        '
        'lbl346MEN020F010
        '
        Me.lbl346MEN020F010.AutoEllipsis = True
        Me.lbl346MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl346MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl346MEN020F010.Location = New System.Drawing.Point(887, 107)
        Me.lbl346MEN020F010.Name = "lbl346MEN020F010"
        Me.lbl346MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl346MEN020F010.TabIndex = 0
        Me.lbl346MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl345MEN020F010
        '
        Me.lbl345MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl345MEN020F010.Location = New System.Drawing.Point(697, 111)
        Me.lbl345MEN020F010.Name = "lbl345MEN020F010"
        Me.lbl345MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl345MEN020F010.TabIndex = 0
        Me.lbl345MEN020F010.Text = "補足項目１内容６５"
        '
        'lbl344MEN020F010
        '
        Me.lbl344MEN020F010.AutoEllipsis = True
        Me.lbl344MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl344MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl344MEN020F010.Location = New System.Drawing.Point(887, 82)
        Me.lbl344MEN020F010.Name = "lbl344MEN020F010"
        Me.lbl344MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl344MEN020F010.TabIndex = 0
        Me.lbl344MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl343MEN020F010
        '
        Me.lbl343MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl343MEN020F010.Location = New System.Drawing.Point(697, 86)
        Me.lbl343MEN020F010.Name = "lbl343MEN020F010"
        Me.lbl343MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl343MEN020F010.TabIndex = 0
        Me.lbl343MEN020F010.Text = "補足項目１内容６４"
        '
        'lbl342MEN020F010
        '
        Me.lbl342MEN020F010.AutoEllipsis = True
        Me.lbl342MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl342MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl342MEN020F010.Location = New System.Drawing.Point(887, 57)
        Me.lbl342MEN020F010.Name = "lbl342MEN020F010"
        Me.lbl342MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl342MEN020F010.TabIndex = 0
        Me.lbl342MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl341MEN020F010
        '
        Me.lbl341MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl341MEN020F010.Location = New System.Drawing.Point(697, 61)
        Me.lbl341MEN020F010.Name = "lbl341MEN020F010"
        Me.lbl341MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl341MEN020F010.TabIndex = 0
        Me.lbl341MEN020F010.Text = "補足項目１内容６３"
        '
        'lbl340MEN020F010
        '
        Me.lbl340MEN020F010.AutoEllipsis = True
        Me.lbl340MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl340MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl340MEN020F010.Location = New System.Drawing.Point(887, 32)
        Me.lbl340MEN020F010.Name = "lbl340MEN020F010"
        Me.lbl340MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl340MEN020F010.TabIndex = 0
        Me.lbl340MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl339MEN020F010
        '
        Me.lbl339MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl339MEN020F010.Location = New System.Drawing.Point(697, 36)
        Me.lbl339MEN020F010.Name = "lbl339MEN020F010"
        Me.lbl339MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl339MEN020F010.TabIndex = 0
        Me.lbl339MEN020F010.Text = "補足項目１内容６２"
        '
        'lbl338MEN020F010
        '
        Me.lbl338MEN020F010.AutoEllipsis = True
        Me.lbl338MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl338MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl338MEN020F010.Location = New System.Drawing.Point(887, 7)
        Me.lbl338MEN020F010.Name = "lbl338MEN020F010"
        Me.lbl338MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl338MEN020F010.TabIndex = 0
        Me.lbl338MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl337MEN020F010
        '
        Me.lbl337MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl337MEN020F010.Location = New System.Drawing.Point(697, 11)
        Me.lbl337MEN020F010.Name = "lbl337MEN020F010"
        Me.lbl337MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl337MEN020F010.TabIndex = 0
        Me.lbl337MEN020F010.Text = "補足項目１内容６１"
        '
        'lbl336MEN020F010
        '
        Me.lbl336MEN020F010.AutoEllipsis = True
        Me.lbl336MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl336MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl336MEN020F010.Location = New System.Drawing.Point(543, 282)
        Me.lbl336MEN020F010.Name = "lbl336MEN020F010"
        Me.lbl336MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl336MEN020F010.TabIndex = 0
        Me.lbl336MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl335MEN020F010
        '
        Me.lbl335MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl335MEN020F010.Location = New System.Drawing.Point(353, 286)
        Me.lbl335MEN020F010.Name = "lbl335MEN020F010"
        Me.lbl335MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl335MEN020F010.TabIndex = 0
        Me.lbl335MEN020F010.Text = "補足項目１内容６０"
        '
        'lbl334MEN020F010
        '
        Me.lbl334MEN020F010.AutoEllipsis = True
        Me.lbl334MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl334MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl334MEN020F010.Location = New System.Drawing.Point(543, 257)
        Me.lbl334MEN020F010.Name = "lbl334MEN020F010"
        Me.lbl334MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl334MEN020F010.TabIndex = 0
        Me.lbl334MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl333MEN020F010
        '
        Me.lbl333MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl333MEN020F010.Location = New System.Drawing.Point(353, 261)
        Me.lbl333MEN020F010.Name = "lbl333MEN020F010"
        Me.lbl333MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl333MEN020F010.TabIndex = 0
        Me.lbl333MEN020F010.Text = "補足項目１内容５９"
        '
        'lbl332MEN020F010
        '
        Me.lbl332MEN020F010.AutoEllipsis = True
        Me.lbl332MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl332MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl332MEN020F010.Location = New System.Drawing.Point(543, 232)
        Me.lbl332MEN020F010.Name = "lbl332MEN020F010"
        Me.lbl332MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl332MEN020F010.TabIndex = 0
        Me.lbl332MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl331MEN020F010
        '
        Me.lbl331MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl331MEN020F010.Location = New System.Drawing.Point(353, 236)
        Me.lbl331MEN020F010.Name = "lbl331MEN020F010"
        Me.lbl331MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl331MEN020F010.TabIndex = 0
        Me.lbl331MEN020F010.Text = "補足項目１内容５８"
        '
        'lbl330MEN020F010
        '
        Me.lbl330MEN020F010.AutoEllipsis = True
        Me.lbl330MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl330MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl330MEN020F010.Location = New System.Drawing.Point(543, 207)
        Me.lbl330MEN020F010.Name = "lbl330MEN020F010"
        Me.lbl330MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl330MEN020F010.TabIndex = 0
        Me.lbl330MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl329MEN020F010
        '
        Me.lbl329MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl329MEN020F010.Location = New System.Drawing.Point(353, 211)
        Me.lbl329MEN020F010.Name = "lbl329MEN020F010"
        Me.lbl329MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl329MEN020F010.TabIndex = 0
        Me.lbl329MEN020F010.Text = "補足項目１内容５７"
        '
        'lbl328MEN020F010
        '
        Me.lbl328MEN020F010.AutoEllipsis = True
        Me.lbl328MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl328MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl328MEN020F010.Location = New System.Drawing.Point(543, 182)
        Me.lbl328MEN020F010.Name = "lbl328MEN020F010"
        Me.lbl328MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl328MEN020F010.TabIndex = 0
        Me.lbl328MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl327MEN020F010
        '
        Me.lbl327MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl327MEN020F010.Location = New System.Drawing.Point(353, 186)
        Me.lbl327MEN020F010.Name = "lbl327MEN020F010"
        Me.lbl327MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl327MEN020F010.TabIndex = 0
        Me.lbl327MEN020F010.Text = "補足項目１内容５６"
        '
        'lbl326MEN020F010
        '
        Me.lbl326MEN020F010.AutoEllipsis = True
        Me.lbl326MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl326MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl326MEN020F010.Location = New System.Drawing.Point(543, 157)
        Me.lbl326MEN020F010.Name = "lbl326MEN020F010"
        Me.lbl326MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl326MEN020F010.TabIndex = 0
        Me.lbl326MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl325MEN020F010
        '
        Me.lbl325MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl325MEN020F010.Location = New System.Drawing.Point(353, 161)
        Me.lbl325MEN020F010.Name = "lbl325MEN020F010"
        Me.lbl325MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl325MEN020F010.TabIndex = 0
        Me.lbl325MEN020F010.Text = "補足項目１内容５５"
        '
        'lbl324MEN020F010
        '
        Me.lbl324MEN020F010.AutoEllipsis = True
        Me.lbl324MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl324MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl324MEN020F010.Location = New System.Drawing.Point(543, 132)
        Me.lbl324MEN020F010.Name = "lbl324MEN020F010"
        Me.lbl324MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl324MEN020F010.TabIndex = 0
        Me.lbl324MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl323MEN020F010
        '
        Me.lbl323MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl323MEN020F010.Location = New System.Drawing.Point(353, 136)
        Me.lbl323MEN020F010.Name = "lbl323MEN020F010"
        Me.lbl323MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl323MEN020F010.TabIndex = 0
        Me.lbl323MEN020F010.Text = "補足項目１内容５４"
        '
        'lbl322MEN020F010
        '
        Me.lbl322MEN020F010.AutoEllipsis = True
        Me.lbl322MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl322MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl322MEN020F010.Location = New System.Drawing.Point(543, 107)
        Me.lbl322MEN020F010.Name = "lbl322MEN020F010"
        Me.lbl322MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl322MEN020F010.TabIndex = 0
        Me.lbl322MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl321MEN020F010
        '
        Me.lbl321MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl321MEN020F010.Location = New System.Drawing.Point(353, 111)
        Me.lbl321MEN020F010.Name = "lbl321MEN020F010"
        Me.lbl321MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl321MEN020F010.TabIndex = 0
        Me.lbl321MEN020F010.Text = "補足項目１内容５３"
        '
        'lbl320MEN020F010
        '
        Me.lbl320MEN020F010.AutoEllipsis = True
        Me.lbl320MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl320MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl320MEN020F010.Location = New System.Drawing.Point(543, 82)
        Me.lbl320MEN020F010.Name = "lbl320MEN020F010"
        Me.lbl320MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl320MEN020F010.TabIndex = 0
        Me.lbl320MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl319MEN020F010
        '
        Me.lbl319MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl319MEN020F010.Location = New System.Drawing.Point(353, 86)
        Me.lbl319MEN020F010.Name = "lbl319MEN020F010"
        Me.lbl319MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl319MEN020F010.TabIndex = 0
        Me.lbl319MEN020F010.Text = "補足項目１内容５２"
        '
        'lbl318MEN020F010
        '
        Me.lbl318MEN020F010.AutoEllipsis = True
        Me.lbl318MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl318MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl318MEN020F010.Location = New System.Drawing.Point(543, 57)
        Me.lbl318MEN020F010.Name = "lbl318MEN020F010"
        Me.lbl318MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl318MEN020F010.TabIndex = 0
        Me.lbl318MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl317MEN020F010
        '
        Me.lbl317MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl317MEN020F010.Location = New System.Drawing.Point(353, 61)
        Me.lbl317MEN020F010.Name = "lbl317MEN020F010"
        Me.lbl317MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl317MEN020F010.TabIndex = 0
        Me.lbl317MEN020F010.Text = "補足項目１内容５１"
        '
        'lbl316MEN020F010
        '
        Me.lbl316MEN020F010.AutoEllipsis = True
        Me.lbl316MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl316MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl316MEN020F010.Location = New System.Drawing.Point(543, 32)
        Me.lbl316MEN020F010.Name = "lbl316MEN020F010"
        Me.lbl316MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl316MEN020F010.TabIndex = 0
        Me.lbl316MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl315MEN020F010
        '
        Me.lbl315MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl315MEN020F010.Location = New System.Drawing.Point(353, 36)
        Me.lbl315MEN020F010.Name = "lbl315MEN020F010"
        Me.lbl315MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl315MEN020F010.TabIndex = 0
        Me.lbl315MEN020F010.Text = "補足項目１内容５０"
        '
        'lbl314MEN020F010
        '
        Me.lbl314MEN020F010.AutoEllipsis = True
        Me.lbl314MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl314MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl314MEN020F010.Location = New System.Drawing.Point(543, 7)
        Me.lbl314MEN020F010.Name = "lbl314MEN020F010"
        Me.lbl314MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl314MEN020F010.TabIndex = 0
        Me.lbl314MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl313MEN020F010
        '
        Me.lbl313MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl313MEN020F010.Location = New System.Drawing.Point(353, 11)
        Me.lbl313MEN020F010.Name = "lbl313MEN020F010"
        Me.lbl313MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl313MEN020F010.TabIndex = 0
        Me.lbl313MEN020F010.Text = "補足項目１内容４９"
        '
        'lbl312MEN020F010
        '
        Me.lbl312MEN020F010.AutoEllipsis = True
        Me.lbl312MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl312MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl312MEN020F010.Location = New System.Drawing.Point(198, 282)
        Me.lbl312MEN020F010.Name = "lbl312MEN020F010"
        Me.lbl312MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl312MEN020F010.TabIndex = 0
        Me.lbl312MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl311MEN020F010
        '
        Me.lbl311MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl311MEN020F010.Location = New System.Drawing.Point(7, 286)
        Me.lbl311MEN020F010.Name = "lbl311MEN020F010"
        Me.lbl311MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl311MEN020F010.TabIndex = 0
        Me.lbl311MEN020F010.Text = "補足項目１内容４８"
        '
        'lbl310MEN020F010
        '
        Me.lbl310MEN020F010.AutoEllipsis = True
        Me.lbl310MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl310MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl310MEN020F010.Location = New System.Drawing.Point(198, 257)
        Me.lbl310MEN020F010.Name = "lbl310MEN020F010"
        Me.lbl310MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl310MEN020F010.TabIndex = 0
        Me.lbl310MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl309MEN020F010
        '
        Me.lbl309MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl309MEN020F010.Location = New System.Drawing.Point(7, 261)
        Me.lbl309MEN020F010.Name = "lbl309MEN020F010"
        Me.lbl309MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl309MEN020F010.TabIndex = 0
        Me.lbl309MEN020F010.Text = "補足項目１内容４７"
        '
        'lbl308MEN020F010
        '
        Me.lbl308MEN020F010.AutoEllipsis = True
        Me.lbl308MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl308MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl308MEN020F010.Location = New System.Drawing.Point(198, 232)
        Me.lbl308MEN020F010.Name = "lbl308MEN020F010"
        Me.lbl308MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl308MEN020F010.TabIndex = 0
        Me.lbl308MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl307MEN020F010
        '
        Me.lbl307MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl307MEN020F010.Location = New System.Drawing.Point(7, 236)
        Me.lbl307MEN020F010.Name = "lbl307MEN020F010"
        Me.lbl307MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl307MEN020F010.TabIndex = 0
        Me.lbl307MEN020F010.Text = "補足項目１内容４６"
        '
        'lbl306MEN020F010
        '
        Me.lbl306MEN020F010.AutoEllipsis = True
        Me.lbl306MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl306MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl306MEN020F010.Location = New System.Drawing.Point(198, 207)
        Me.lbl306MEN020F010.Name = "lbl306MEN020F010"
        Me.lbl306MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl306MEN020F010.TabIndex = 0
        Me.lbl306MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl305MEN020F010
        '
        Me.lbl305MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl305MEN020F010.Location = New System.Drawing.Point(7, 211)
        Me.lbl305MEN020F010.Name = "lbl305MEN020F010"
        Me.lbl305MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl305MEN020F010.TabIndex = 0
        Me.lbl305MEN020F010.Text = "補足項目１内容４５"
        '
        'lbl304MEN020F010
        '
        Me.lbl304MEN020F010.AutoEllipsis = True
        Me.lbl304MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl304MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl304MEN020F010.Location = New System.Drawing.Point(198, 182)
        Me.lbl304MEN020F010.Name = "lbl304MEN020F010"
        Me.lbl304MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl304MEN020F010.TabIndex = 0
        Me.lbl304MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl303MEN020F010
        '
        Me.lbl303MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl303MEN020F010.Location = New System.Drawing.Point(7, 186)
        Me.lbl303MEN020F010.Name = "lbl303MEN020F010"
        Me.lbl303MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl303MEN020F010.TabIndex = 0
        Me.lbl303MEN020F010.Text = "補足項目１内容４４"
        '
        'lbl302MEN020F010
        '
        Me.lbl302MEN020F010.AutoEllipsis = True
        Me.lbl302MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl302MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl302MEN020F010.Location = New System.Drawing.Point(198, 157)
        Me.lbl302MEN020F010.Name = "lbl302MEN020F010"
        Me.lbl302MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl302MEN020F010.TabIndex = 0
        Me.lbl302MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl301MEN020F010
        '
        Me.lbl301MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl301MEN020F010.Location = New System.Drawing.Point(7, 161)
        Me.lbl301MEN020F010.Name = "lbl301MEN020F010"
        Me.lbl301MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl301MEN020F010.TabIndex = 0
        Me.lbl301MEN020F010.Text = "補足項目１内容４３"
        '
        'lbl300MEN020F010
        '
        Me.lbl300MEN020F010.AutoEllipsis = True
        Me.lbl300MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl300MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl300MEN020F010.Location = New System.Drawing.Point(198, 132)
        Me.lbl300MEN020F010.Name = "lbl300MEN020F010"
        Me.lbl300MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl300MEN020F010.TabIndex = 0
        Me.lbl300MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl299MEN020F010
        '
        Me.lbl299MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl299MEN020F010.Location = New System.Drawing.Point(7, 136)
        Me.lbl299MEN020F010.Name = "lbl299MEN020F010"
        Me.lbl299MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl299MEN020F010.TabIndex = 0
        Me.lbl299MEN020F010.Text = "補足項目１内容４２"
        '
        'lbl298MEN020F010
        '
        Me.lbl298MEN020F010.AutoEllipsis = True
        Me.lbl298MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl298MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl298MEN020F010.Location = New System.Drawing.Point(198, 107)
        Me.lbl298MEN020F010.Name = "lbl298MEN020F010"
        Me.lbl298MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl298MEN020F010.TabIndex = 0
        Me.lbl298MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl297MEN020F010
        '
        Me.lbl297MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl297MEN020F010.Location = New System.Drawing.Point(7, 111)
        Me.lbl297MEN020F010.Name = "lbl297MEN020F010"
        Me.lbl297MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl297MEN020F010.TabIndex = 0
        Me.lbl297MEN020F010.Text = "補足項目１内容４１"
        '
        'lbl296MEN020F010
        '
        Me.lbl296MEN020F010.AutoEllipsis = True
        Me.lbl296MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl296MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl296MEN020F010.Location = New System.Drawing.Point(198, 82)
        Me.lbl296MEN020F010.Name = "lbl296MEN020F010"
        Me.lbl296MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl296MEN020F010.TabIndex = 0
        Me.lbl296MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl295MEN020F010
        '
        Me.lbl295MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl295MEN020F010.Location = New System.Drawing.Point(7, 86)
        Me.lbl295MEN020F010.Name = "lbl295MEN020F010"
        Me.lbl295MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl295MEN020F010.TabIndex = 0
        Me.lbl295MEN020F010.Text = "補足項目１内容４０"
        '
        'lbl294MEN020F010
        '
        Me.lbl294MEN020F010.AutoEllipsis = True
        Me.lbl294MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl294MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl294MEN020F010.Location = New System.Drawing.Point(198, 57)
        Me.lbl294MEN020F010.Name = "lbl294MEN020F010"
        Me.lbl294MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl294MEN020F010.TabIndex = 0
        Me.lbl294MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl293MEN020F010
        '
        Me.lbl293MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl293MEN020F010.Location = New System.Drawing.Point(7, 61)
        Me.lbl293MEN020F010.Name = "lbl293MEN020F010"
        Me.lbl293MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl293MEN020F010.TabIndex = 0
        Me.lbl293MEN020F010.Text = "補足項目１内容３９"
        '
        'lbl292MEN020F010
        '
        Me.lbl292MEN020F010.AutoEllipsis = True
        Me.lbl292MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl292MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl292MEN020F010.Location = New System.Drawing.Point(198, 32)
        Me.lbl292MEN020F010.Name = "lbl292MEN020F010"
        Me.lbl292MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl292MEN020F010.TabIndex = 0
        Me.lbl292MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl291MEN020F010
        '
        Me.lbl291MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl291MEN020F010.Location = New System.Drawing.Point(7, 36)
        Me.lbl291MEN020F010.Name = "lbl291MEN020F010"
        Me.lbl291MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl291MEN020F010.TabIndex = 0
        Me.lbl291MEN020F010.Text = "補足項目１内容３８"
        '
        'lbl290MEN020F010
        '
        Me.lbl290MEN020F010.AutoEllipsis = True
        Me.lbl290MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl290MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl290MEN020F010.Location = New System.Drawing.Point(198, 7)
        Me.lbl290MEN020F010.Name = "lbl290MEN020F010"
        Me.lbl290MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl290MEN020F010.TabIndex = 0
        Me.lbl290MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl289MEN020F010
        '
        Me.lbl289MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl289MEN020F010.Location = New System.Drawing.Point(7, 11)
        Me.lbl289MEN020F010.Name = "lbl289MEN020F010"
        Me.lbl289MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl289MEN020F010.TabIndex = 0
        Me.lbl289MEN020F010.Text = "補足項目１内容３７"
        '
        'tpg361MEN020F010
        '
        Me.tpg361MEN020F010.BackColor = System.Drawing.SystemColors.Control
        Me.tpg361MEN020F010.Controls.Add(Me.lbl417MEN020F010)
        Me.tpg361MEN020F010.Controls.Add(Me.lbl416MEN020F010)
        Me.tpg361MEN020F010.Controls.Add(Me.lbl415MEN020F010)
        Me.tpg361MEN020F010.Controls.Add(Me.lbl414MEN020F010)
        Me.tpg361MEN020F010.Controls.Add(Me.lbl413MEN020F010)
        Me.tpg361MEN020F010.Controls.Add(Me.lbl412MEN020F010)
        Me.tpg361MEN020F010.Controls.Add(Me.lbl411MEN020F010)
        Me.tpg361MEN020F010.Controls.Add(Me.lbl410MEN020F010)
        Me.tpg361MEN020F010.Controls.Add(Me.lbl409MEN020F010)
        Me.tpg361MEN020F010.Controls.Add(Me.lbl408MEN020F010)
        Me.tpg361MEN020F010.Controls.Add(Me.lbl407MEN020F010)
        Me.tpg361MEN020F010.Controls.Add(Me.lbl406MEN020F010)
        Me.tpg361MEN020F010.Controls.Add(Me.lbl405MEN020F010)
        Me.tpg361MEN020F010.Controls.Add(Me.lbl404MEN020F010)
        Me.tpg361MEN020F010.Controls.Add(Me.lbl403MEN020F010)
        Me.tpg361MEN020F010.Controls.Add(Me.lbl402MEN020F010)
        Me.tpg361MEN020F010.Controls.Add(Me.lbl401MEN020F010)
        Me.tpg361MEN020F010.Controls.Add(Me.lbl400MEN020F010)
        Me.tpg361MEN020F010.Controls.Add(Me.lbl399MEN020F010)
        Me.tpg361MEN020F010.Controls.Add(Me.lbl398MEN020F010)
        Me.tpg361MEN020F010.Controls.Add(Me.lbl397MEN020F010)
        Me.tpg361MEN020F010.Controls.Add(Me.lbl396MEN020F010)
        Me.tpg361MEN020F010.Controls.Add(Me.lbl395MEN020F010)
        Me.tpg361MEN020F010.Controls.Add(Me.lbl394MEN020F010)
        Me.tpg361MEN020F010.Controls.Add(Me.lbl393MEN020F010)
        Me.tpg361MEN020F010.Controls.Add(Me.lbl392MEN020F010)
        Me.tpg361MEN020F010.Controls.Add(Me.lbl391MEN020F010)
        Me.tpg361MEN020F010.Controls.Add(Me.lbl390MEN020F010)
        Me.tpg361MEN020F010.Controls.Add(Me.lbl389MEN020F010)
        Me.tpg361MEN020F010.Controls.Add(Me.lbl388MEN020F010)
        Me.tpg361MEN020F010.Controls.Add(Me.lbl387MEN020F010)
        Me.tpg361MEN020F010.Controls.Add(Me.lbl386MEN020F010)
        Me.tpg361MEN020F010.Controls.Add(Me.lbl385MEN020F010)
        Me.tpg361MEN020F010.Controls.Add(Me.lbl384MEN020F010)
        Me.tpg361MEN020F010.Controls.Add(Me.lbl383MEN020F010)
        Me.tpg361MEN020F010.Controls.Add(Me.lbl382MEN020F010)
        Me.tpg361MEN020F010.Controls.Add(Me.lbl381MEN020F010)
        Me.tpg361MEN020F010.Controls.Add(Me.lbl380MEN020F010)
        Me.tpg361MEN020F010.Controls.Add(Me.lbl379MEN020F010)
        Me.tpg361MEN020F010.Controls.Add(Me.lbl378MEN020F010)
        Me.tpg361MEN020F010.Controls.Add(Me.lbl377MEN020F010)
        Me.tpg361MEN020F010.Controls.Add(Me.lbl376MEN020F010)
        Me.tpg361MEN020F010.Controls.Add(Me.lbl375MEN020F010)
        Me.tpg361MEN020F010.Controls.Add(Me.lbl374MEN020F010)
        Me.tpg361MEN020F010.Controls.Add(Me.lbl373MEN020F010)
        Me.tpg361MEN020F010.Controls.Add(Me.lbl372MEN020F010)
        Me.tpg361MEN020F010.Controls.Add(Me.lbl371MEN020F010)
        Me.tpg361MEN020F010.Controls.Add(Me.lbl370MEN020F010)
        Me.tpg361MEN020F010.Controls.Add(Me.lbl369MEN020F010)
        Me.tpg361MEN020F010.Controls.Add(Me.lbl368MEN020F010)
        Me.tpg361MEN020F010.Controls.Add(Me.lbl367MEN020F010)
        Me.tpg361MEN020F010.Controls.Add(Me.lbl366MEN020F010)
        Me.tpg361MEN020F010.Controls.Add(Me.lbl365MEN020F010)
        Me.tpg361MEN020F010.Controls.Add(Me.lbl364MEN020F010)
        Me.tpg361MEN020F010.Controls.Add(Me.lbl363MEN020F010)
        Me.tpg361MEN020F010.Controls.Add(Me.lbl362MEN020F010)
        Me.tpg361MEN020F010.Location = New System.Drawing.Point(4, 25)
        Me.tpg361MEN020F010.Name = "tpg361MEN020F010"
        Me.tpg361MEN020F010.Size = New System.Drawing.Size(1043, 309)
        Me.tpg361MEN020F010.TabIndex = 5
        Me.tpg361MEN020F010.Text = " 補足項目(３) "
        '
        'lbl417MEN020F010
        '
        Me.lbl417MEN020F010.AutoEllipsis = True
        Me.lbl417MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl417MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl417MEN020F010.Location = New System.Drawing.Point(887, 82)
        Me.lbl417MEN020F010.Name = "lbl417MEN020F010"
        Me.lbl417MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl417MEN020F010.TabIndex = 0
        Me.lbl417MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl416MEN020F010
        '
        Me.lbl416MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl416MEN020F010.Location = New System.Drawing.Point(697, 86)
        Me.lbl416MEN020F010.Name = "lbl416MEN020F010"
        Me.lbl416MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl416MEN020F010.TabIndex = 0
        Me.lbl416MEN020F010.Text = "補足項目１内容１００"
        '
        'lbl415MEN020F010
        '
        Me.lbl415MEN020F010.AutoEllipsis = True
        Me.lbl415MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl415MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl415MEN020F010.Location = New System.Drawing.Point(887, 57)
        Me.lbl415MEN020F010.Name = "lbl415MEN020F010"
        Me.lbl415MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl415MEN020F010.TabIndex = 0
        Me.lbl415MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl414MEN020F010
        '
        Me.lbl414MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl414MEN020F010.Location = New System.Drawing.Point(697, 61)
        Me.lbl414MEN020F010.Name = "lbl414MEN020F010"
        Me.lbl414MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl414MEN020F010.TabIndex = 0
        Me.lbl414MEN020F010.Text = "補足項目１内容９９"
        '
        'lbl413MEN020F010
        '
        Me.lbl413MEN020F010.AutoEllipsis = True
        Me.lbl413MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl413MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl413MEN020F010.Location = New System.Drawing.Point(887, 32)
        Me.lbl413MEN020F010.Name = "lbl413MEN020F010"
        Me.lbl413MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl413MEN020F010.TabIndex = 0
        Me.lbl413MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl412MEN020F010
        '
        Me.lbl412MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl412MEN020F010.Location = New System.Drawing.Point(697, 36)
        Me.lbl412MEN020F010.Name = "lbl412MEN020F010"
        Me.lbl412MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl412MEN020F010.TabIndex = 0
        Me.lbl412MEN020F010.Text = "補足項目１内容９８"
        '
        'lbl411MEN020F010
        '
        Me.lbl411MEN020F010.AutoEllipsis = True
        Me.lbl411MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl411MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl411MEN020F010.Location = New System.Drawing.Point(887, 7)
        Me.lbl411MEN020F010.Name = "lbl411MEN020F010"
        Me.lbl411MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl411MEN020F010.TabIndex = 0
        Me.lbl411MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl410MEN020F010
        '
        Me.lbl410MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl410MEN020F010.Location = New System.Drawing.Point(697, 11)
        Me.lbl410MEN020F010.Name = "lbl410MEN020F010"
        Me.lbl410MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl410MEN020F010.TabIndex = 0
        Me.lbl410MEN020F010.Text = "補足項目１内容９７"
        '
        'lbl409MEN020F010
        '
        Me.lbl409MEN020F010.AutoEllipsis = True
        Me.lbl409MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl409MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl409MEN020F010.Location = New System.Drawing.Point(543, 282)
        Me.lbl409MEN020F010.Name = "lbl409MEN020F010"
        Me.lbl409MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl409MEN020F010.TabIndex = 0
        Me.lbl409MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl408MEN020F010
        '
        Me.lbl408MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl408MEN020F010.Location = New System.Drawing.Point(353, 286)
        Me.lbl408MEN020F010.Name = "lbl408MEN020F010"
        Me.lbl408MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl408MEN020F010.TabIndex = 0
        Me.lbl408MEN020F010.Text = "補足項目１内容９６"
        '
        'lbl407MEN020F010
        '
        Me.lbl407MEN020F010.AutoEllipsis = True
        Me.lbl407MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl407MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl407MEN020F010.Location = New System.Drawing.Point(543, 257)
        Me.lbl407MEN020F010.Name = "lbl407MEN020F010"
        Me.lbl407MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl407MEN020F010.TabIndex = 0
    End Sub

#End Region

End Class
