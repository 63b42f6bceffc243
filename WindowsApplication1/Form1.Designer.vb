<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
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

    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtPdfKeyword As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtPdfTitle As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtPdfDateTime As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtPdfSubject As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtPdfCreator As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtPdfProducer As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtPdfAuthor As System.Windows.Forms.TextBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdDel As System.Windows.Forms.Button
    Friend WithEvents cmdAdd As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents List1 As System.Windows.Forms.ListBox
    Friend WithEvents cmdSavePdf As System.Windows.Forms.Button
    Friend WithEvents cmdConvertPdf As System.Windows.Forms.Button
    Friend WithEvents Text1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdBrowse As System.Windows.Forms.Button
    Friend WithEvents TiffToPdf1 As AxTiffToPdfLib.AxTiffToPdf

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtPdfKeyword = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtPdfTitle = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtPdfDateTime = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtPdfSubject = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtPdfCreator = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtPdfProducer = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtPdfAuthor = New System.Windows.Forms.TextBox
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.TiffToPdf1 = New AxTiffToPdfLib.AxTiffToPdf
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.cmdSavePdf = New System.Windows.Forms.Button
        Me.cmdDel = New System.Windows.Forms.Button
        Me.cmdAdd = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.List1 = New System.Windows.Forms.ListBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.cmdBrowse = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Text1 = New System.Windows.Forms.TextBox
        Me.cmdConvertPdf = New System.Windows.Forms.Button
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.TiffToPdf1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.ForeColor = System.Drawing.Color.Red
        Me.GroupBox4.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(936, 64)
        Me.GroupBox4.TabIndex = 20
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Steps"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(8, 32)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(552, 16)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "(II) Setting PDF information before pressing <Save As Multi-page PDF> or <Convert" & _
        " Multi-page TIFF to PDF>"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(8, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(503, 16)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "(I)  Select (1) Create new Multi-page PDF or (2) Convert existing Multi-page TIFF" & _
        " to Mulit-page PDF"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label18)
        Me.GroupBox5.Controls.Add(Me.txtPdfKeyword)
        Me.GroupBox5.Controls.Add(Me.Label19)
        Me.GroupBox5.Controls.Add(Me.txtPdfTitle)
        Me.GroupBox5.Controls.Add(Me.Label20)
        Me.GroupBox5.Controls.Add(Me.txtPdfDateTime)
        Me.GroupBox5.Controls.Add(Me.Label21)
        Me.GroupBox5.Controls.Add(Me.txtPdfSubject)
        Me.GroupBox5.Controls.Add(Me.Label22)
        Me.GroupBox5.Controls.Add(Me.txtPdfCreator)
        Me.GroupBox5.Controls.Add(Me.Label23)
        Me.GroupBox5.Controls.Add(Me.txtPdfProducer)
        Me.GroupBox5.Controls.Add(Me.Label24)
        Me.GroupBox5.Controls.Add(Me.txtPdfAuthor)
        Me.GroupBox5.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.GroupBox5.Location = New System.Drawing.Point(8, 360)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(936, 208)
        Me.GroupBox5.TabIndex = 21
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Set PDF Information"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(8, 168)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(48, 16)
        Me.Label18.TabIndex = 13
        Me.Label18.Text = "Keyword"
        '
        'txtPdfKeyword
        '
        Me.txtPdfKeyword.Location = New System.Drawing.Point(64, 168)
        Me.txtPdfKeyword.Name = "txtPdfKeyword"
        Me.txtPdfKeyword.Size = New System.Drawing.Size(848, 20)
        Me.txtPdfKeyword.TabIndex = 12
        Me.txtPdfKeyword.Text = ""
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(8, 144)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(26, 16)
        Me.Label19.TabIndex = 11
        Me.Label19.Text = "Title"
        '
        'txtPdfTitle
        '
        Me.txtPdfTitle.Location = New System.Drawing.Point(64, 144)
        Me.txtPdfTitle.Name = "txtPdfTitle"
        Me.txtPdfTitle.Size = New System.Drawing.Size(848, 20)
        Me.txtPdfTitle.TabIndex = 10
        Me.txtPdfTitle.Text = ""
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(8, 120)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(53, 16)
        Me.Label20.TabIndex = 9
        Me.Label20.Text = "DateTime"
        '
        'txtPdfDateTime
        '
        Me.txtPdfDateTime.Location = New System.Drawing.Point(64, 120)
        Me.txtPdfDateTime.Name = "txtPdfDateTime"
        Me.txtPdfDateTime.Size = New System.Drawing.Size(848, 20)
        Me.txtPdfDateTime.TabIndex = 8
        Me.txtPdfDateTime.Text = ""
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(8, 96)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(42, 16)
        Me.Label21.TabIndex = 7
        Me.Label21.Text = "Subject"
        '
        'txtPdfSubject
        '
        Me.txtPdfSubject.Location = New System.Drawing.Point(64, 96)
        Me.txtPdfSubject.Name = "txtPdfSubject"
        Me.txtPdfSubject.Size = New System.Drawing.Size(848, 20)
        Me.txtPdfSubject.TabIndex = 6
        Me.txtPdfSubject.Text = ""
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(8, 72)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(45, 16)
        Me.Label22.TabIndex = 5
        Me.Label22.Text = "Creator "
        '
        'txtPdfCreator
        '
        Me.txtPdfCreator.Location = New System.Drawing.Point(64, 72)
        Me.txtPdfCreator.Name = "txtPdfCreator"
        Me.txtPdfCreator.Size = New System.Drawing.Size(848, 20)
        Me.txtPdfCreator.TabIndex = 4
        Me.txtPdfCreator.Text = ""
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(8, 48)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(50, 16)
        Me.Label23.TabIndex = 3
        Me.Label23.Text = "Producer"
        '
        'txtPdfProducer
        '
        Me.txtPdfProducer.Location = New System.Drawing.Point(64, 48)
        Me.txtPdfProducer.Name = "txtPdfProducer"
        Me.txtPdfProducer.Size = New System.Drawing.Size(848, 20)
        Me.txtPdfProducer.TabIndex = 2
        Me.txtPdfProducer.Text = ""
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(8, 28)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(38, 16)
        Me.Label24.TabIndex = 1
        Me.Label24.Text = "Author"
        '
        'txtPdfAuthor
        '
        Me.txtPdfAuthor.Location = New System.Drawing.Point(64, 24)
        Me.txtPdfAuthor.Name = "txtPdfAuthor"
        Me.txtPdfAuthor.Size = New System.Drawing.Size(848, 20)
        Me.txtPdfAuthor.TabIndex = 0
        Me.txtPdfAuthor.Text = ""
        '
        'TiffToPdf1
        '
        Me.TiffToPdf1.Location = New System.Drawing.Point(8, 576)
        Me.TiffToPdf1.Name = "TiffToPdf1"
        Me.TiffToPdf1.OcxState = CType(resources.GetObject("TiffToPdf1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.TiffToPdf1.Size = New System.Drawing.Size(160, 16)
        Me.TiffToPdf1.TabIndex = 22
        Me.TiffToPdf1.Visible = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cmdSavePdf)
        Me.GroupBox3.Controls.Add(Me.cmdDel)
        Me.GroupBox3.Controls.Add(Me.cmdAdd)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.List1)
        Me.GroupBox3.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.GroupBox3.Location = New System.Drawing.Point(8, 72)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(464, 288)
        Me.GroupBox3.TabIndex = 23
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Create new Muti-page PDF"
        '
        'cmdSavePdf
        '
        Me.cmdSavePdf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSavePdf.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSavePdf.Location = New System.Drawing.Point(256, 248)
        Me.cmdSavePdf.Name = "cmdSavePdf"
        Me.cmdSavePdf.Size = New System.Drawing.Size(192, 24)
        Me.cmdSavePdf.TabIndex = 23
        Me.cmdSavePdf.Text = "Save As Multi-page PDF"
        '
        'cmdDel
        '
        Me.cmdDel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDel.Location = New System.Drawing.Point(88, 248)
        Me.cmdDel.Name = "cmdDel"
        Me.cmdDel.Size = New System.Drawing.Size(72, 24)
        Me.cmdDel.TabIndex = 22
        Me.cmdDel.Text = "Remove"
        '
        'cmdAdd
        '
        Me.cmdAdd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAdd.Location = New System.Drawing.Point(8, 248)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(72, 24)
        Me.cmdAdd.TabIndex = 21
        Me.cmdAdd.Text = "Add"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(8, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 16)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "Image List"
        '
        'List1
        '
        Me.List1.Location = New System.Drawing.Point(8, 32)
        Me.List1.Name = "List1"
        Me.List1.Size = New System.Drawing.Size(440, 212)
        Me.List1.TabIndex = 19
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.cmdBrowse)
        Me.GroupBox6.Controls.Add(Me.Label1)
        Me.GroupBox6.Controls.Add(Me.Text1)
        Me.GroupBox6.Controls.Add(Me.cmdConvertPdf)
        Me.GroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.GroupBox6.Location = New System.Drawing.Point(480, 72)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(464, 288)
        Me.GroupBox6.TabIndex = 24
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Convert Multi-page TIFF to PDF"
        '
        'cmdBrowse
        '
        Me.cmdBrowse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBrowse.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdBrowse.Location = New System.Drawing.Point(384, 104)
        Me.cmdBrowse.Name = "cmdBrowse"
        Me.cmdBrowse.Size = New System.Drawing.Size(64, 24)
        Me.cmdBrowse.TabIndex = 22
        Me.cmdBrowse.Text = "Browse"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(16, 80)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(148, 16)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "Select Multi-page Tiff Image:"
        '
        'Text1
        '
        Me.Text1.Enabled = False
        Me.Text1.Location = New System.Drawing.Point(16, 104)
        Me.Text1.Name = "Text1"
        Me.Text1.Size = New System.Drawing.Size(368, 20)
        Me.Text1.TabIndex = 1
        Me.Text1.Text = ""
        '
        'cmdConvertPdf
        '
        Me.cmdConvertPdf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdConvertPdf.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdConvertPdf.Location = New System.Drawing.Point(96, 136)
        Me.cmdConvertPdf.Name = "cmdConvertPdf"
        Me.cmdConvertPdf.Size = New System.Drawing.Size(216, 24)
        Me.cmdConvertPdf.TabIndex = 0
        Me.cmdConvertPdf.Text = "Convert Multi-page TIFF to PDF"
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(952, 614)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.TiffToPdf1)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        CType(Me.TiffToPdf1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
