Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    Friend WithEvents XslStylesheet As System.Windows.Forms.TextBox
    Friend WithEvents XmlSource As System.Windows.Forms.TextBox
    Friend WithEvents OutputList As System.Windows.Forms.ListBox
    Friend WithEvents TransformButton As System.Windows.Forms.Button
    Friend WithEvents MaxNumOfRows As System.Windows.Forms.TextBox
    Friend WithEvents label1 As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.label1 = New System.Windows.Forms.Label
        Me.MaxNumOfRows = New System.Windows.Forms.TextBox
        Me.TransformButton = New System.Windows.Forms.Button
        Me.XslStylesheet = New System.Windows.Forms.TextBox
        Me.XmlSource = New System.Windows.Forms.TextBox
        Me.OutputList = New System.Windows.Forms.ListBox
        Me.SuspendLayout()
        '
        'label1
        '
        Me.label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label1.Location = New System.Drawing.Point(376, 15)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(72, 24)
        Me.label1.TabIndex = 12
        Me.label1.Text = "Param"
        Me.label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MaxNumOfRows
        '
        Me.MaxNumOfRows.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MaxNumOfRows.Location = New System.Drawing.Point(456, 15)
        Me.MaxNumOfRows.Name = "MaxNumOfRows"
        Me.MaxNumOfRows.Size = New System.Drawing.Size(32, 20)
        Me.MaxNumOfRows.TabIndex = 11
        Me.MaxNumOfRows.Text = "7"
        '
        'TransformButton
        '
        Me.TransformButton.Location = New System.Drawing.Point(504, 13)
        Me.TransformButton.Name = "TransformButton"
        Me.TransformButton.Size = New System.Drawing.Size(72, 24)
        Me.TransformButton.TabIndex = 10
        Me.TransformButton.Text = "Go..."
        '
        'XslStylesheet
        '
        Me.XslStylesheet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.XslStylesheet.Location = New System.Drawing.Point(192, 15)
        Me.XslStylesheet.Name = "XslStylesheet"
        Me.XslStylesheet.Size = New System.Drawing.Size(168, 20)
        Me.XslStylesheet.TabIndex = 9
        Me.XslStylesheet.Text = "empschema.xsl"
        '
        'XmlSource
        '
        Me.XmlSource.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.XmlSource.Location = New System.Drawing.Point(8, 15)
        Me.XmlSource.Name = "XmlSource"
        Me.XmlSource.Size = New System.Drawing.Size(176, 20)
        Me.XmlSource.TabIndex = 8
        Me.XmlSource.Text = "data.xml"
        '
        'OutputList
        '
        Me.OutputList.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.OutputList.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OutputList.ItemHeight = 15
        Me.OutputList.Location = New System.Drawing.Point(8, 47)
        Me.OutputList.Name = "OutputList"
        Me.OutputList.Size = New System.Drawing.Size(568, 212)
        Me.OutputList.TabIndex = 7
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(584, 273)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.label1, Me.MaxNumOfRows, Me.TransformButton, Me.XslStylesheet, Me.XmlSource, Me.OutputList})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "Asynchronous Transformations..."
        Me.ResumeLayout(False)

    End Sub

End Class
