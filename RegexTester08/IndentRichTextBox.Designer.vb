Partial Class IndentRichTextBox
   Inherits System.Windows.Forms.RichTextBox

   Private Sub InitializeComponent()
      Me.SuspendLayout()
      Me.DetectUrls = False
      Me.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.ResumeLayout(False)

   End Sub
End Class
