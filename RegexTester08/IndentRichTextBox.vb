' A RichTextBox that indents each line by its bracket nesting and maps positions between its text
' and the same text with line feeds removed. The constructor measures one character width, which
' sets the indent step. OnTextChanged recomputes and applies every line's indent on each change,
' and LineIndent reads a level back with the inverse formula. SelectFromOneLineText selects, in
' the displayed text, a range given in OneLineText coordinates.
Imports System.Text.RegularExpressions

<System.ComponentModel.DesignerCategory("code")> _
Partial Public Class IndentRichTextBox
   Inherits System.Windows.Forms.RichTextBox

   Public ReadOnly IndentSize As Integer
   Private ReadOnly _CharWidth As Integer

   Public Sub New()
      Me.InitializeComponent()
      Using gfx As System.Drawing.Graphics = CreateGraphics()
         Dim strfmt As New System.Drawing.StringFormat()
         strfmt.SetMeasurableCharacterRanges(New System.Drawing.CharacterRange() {New System.Drawing.CharacterRange(0, 1)})
         ' Width of "I" in the control's font, rounded to whole pixels; one indent step is three
         ' such widths.
         Dim regions() As System.Drawing.Region = gfx.MeasureCharacterRanges("I", Me.Font, New System.Drawing.RectangleF(0, 0, 32767, 32767), strfmt)
         Dim rect As System.Drawing.RectangleF = regions(0).GetBounds(gfx)
         Me._CharWidth = CInt(rect.Width)
         Me.IndentSize = Me._CharWidth * 3
      End Using
   End Sub

   Public Function LineIndent(ByVal Line As Integer) As Integer
      Dim pos As Integer = 0
      For i As Integer = 0 To Line - 1
         pos = Me.Text.IndexOf(ControlChars.Lf, pos)
         If pos < 0 Then Throw New System.ArgumentOutOfRangeException("Line", Line, "Nicht so viele Lines vorhanden")
         pos += 1
      Next
      Me.Select(pos, 0)
      ' The caret has just moved to the start of the zero-based line and stays there. This inverts
      ' level * IndentSize + CharWidth: with CharWidth 4 and IndentSize 12, an indent of 28 gives
      ' (28 - 4) \ 12 = 2.
      Return (Me.SelectionIndent - Me._CharWidth) \ Me.IndentSize
   End Function

   Public Function SelectFromOneLineText(ByVal Start As Integer, ByVal Length As Integer) As IndentRichTextBox
      Dim txt() As Char = Me.Text.ToCharArray
      Dim Pos As Integer = Me.InnerLength(txt, 0, Start)
      Me.Select(Pos, Me.InnerLength(txt, Pos, Length))
      Return Me
   End Function

   ''' <summary>
   ''' Widens Length by one non-feed character per line feed inside the range. In "ab" LF "cd",
   ''' one-line offset 3 ("d") checks range 0..2, which holds one feed; k = 3 ('c') uses it up,
   ''' giving 4.
   ''' </summary>
   Private Function InnerLength(ByVal S As Char(), ByVal Start As Integer, ByVal Length As Integer) As Integer
      Dim cr As Integer = Me.CountChars(S, ControlChars.Lf, Start, Length)
      If cr = 0 Then Return Length
      Dim k As Integer = Start + Length
      While k <= Integer.MaxValue
         If S(k) <> ControlChars.Lf Then
            cr -= 1
            If cr = 0 Then Return k + 1 - Start
         End If
         k += 1
      End While
   End Function

   Private Function InnerPosition(ByVal S As Char(), ByVal Start As Integer, ByVal Pos As Integer) As Integer
      Dim cr As Integer = Me.CountChars(S, ControlChars.Lf, Start, Pos)
      If cr = 0 Then Return Pos
      Dim k As Integer = Pos + 1
      While k <= Me.Text.Length - 1
         If S(k) <> ControlChars.Lf Then
            cr -= 1
            If cr = 0 Then Return k
         End If
         k += 1
      End While
      Throw New LongMsgException("Die angegebene Position ", Pos, " kann im String\n'", New String(S), "'\nnicht gefunden werden")
   End Function

   Private Function CountChars(ByVal S As Char(), ByVal cMatch As Char, ByVal Index As Integer, ByVal Length As Integer) As Integer
      ' Counts cMatch from S(Index) to S(Index + Length - 1). After each hit, Index and Length
      ' shift together so the window's end stays fixed.
      Dim pos As Integer = Array.IndexOf(Of Char)(S, cMatch, Index, Length)
      Dim count As Integer
      While pos >= 0
         count += 1
         pos += 1
         Length -= (pos - Index)
         Index = pos
         pos = Array.IndexOf(Of Char)(S, cMatch, Index, Length)
      End While
      Return count
   End Function

   Public Function OneLineText() As String
      Return Me.Text.Replace(vbLf, "")
   End Function

   Protected Overrides Sub OnTextChanged(ByVal e As System.EventArgs)
      ' Matches unescaped brackets, line feeds, and the empty end of the text, which closes the
      ' last line.
      Static findBracketsOrNewLine As New Regex("((?<=(^|[^\\])(\\\\)*)[\(\)])|\n|$")
      Static lineIndents As New List(Of ValuePair(Of Integer, Integer))
      lineIndents.Clear()
      Dim start As New ValuePair(Of Integer, Integer)(0, 0)
      lineIndents.Add(start)

      Dim bracketBalance As Integer
      Dim indentLevel As Integer
      For Each m As Match In findBracketsOrNewLine.Matches(Me.Text)
         Select Case m.Value
            Case "("
               bracketBalance += 1
            Case ")"
               bracketBalance -= 1
            Case "", vbLf
               ' A line that opens more brackets than it closes keeps the current level and
               ' indents the lines after it. Otherwise the level drops first, so a line starting
               ' with ")" outdents itself. For "a(" LF "b" LF ")" the levels are 0, 1 and 0.
               If bracketBalance > 0 Then
                  start.Value2 = indentLevel
                  indentLevel += bracketBalance
               Else
                  indentLevel += bracketBalance
                  start.Value2 = indentLevel
               End If
               If m.Value = "" Then Exit For
               start = New ValuePair(Of Integer, Integer)(m.Index + 1, 0)
               lineIndents.Add(start)
               bracketBalance = 0
            Case Else
               Stop
         End Select
      Next
      ' Applying the indents moves the caret line by line, so its position is saved and restored,
      ' and the base event fires only after all indents are set.
      Dim pos As Integer = Me.SelectionStart
      For Each line As ValuePair(Of Integer, Integer) In lineIndents
         Me.SelectionStart = line.Value1
         SelectionIndent = line.Value2 * IndentSize + Me._CharWidth
      Next
      Me.SelectionStart = pos
      MyBase.OnTextChanged(e)
   End Sub
End Class
