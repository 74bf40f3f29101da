Imports System.Text

''' <summary>
''' Setzt die Spaltentexte eines Knotens zu einer Zeile zusammen, in der jede Spalte unter ihrem
''' Kopf beginnt. Gemessen wird mit den Pixelbreiten der Zeichen.
''' </summary>
Public Class clsTableFormatter

    Private ReadOnly _CharWidths As Dictionary(Of Char, Integer)
    ' Für Zeichen außerhalb der Tabelle gilt die größte gemessene Breite.
    Private ReadOnly _DefaultWidth As Integer
    Private _ColumnWidths() As Integer = {}

    Public Sub New(ByVal CharWidths As Dictionary(Of Char, Integer))
        _CharWidths = CharWidths
        _DefaultWidth = CharWidths.Values.DefaultIfEmpty().Max()
    End Sub

    Public Function ColumnWidths(ByVal Widths() As Integer) As clsTableFormatter
        _ColumnWidths = Widths
        Return Me
    End Function

    Private Function CharWidth(ByVal c As Char) As Integer
        Dim width As Integer
        If _CharWidths.TryGetValue(c, width) Then Return width
        Return _DefaultWidth
    End Function

    ''' <summary>
    ''' Jede Spalte außer der letzten wird abgeschnitten, wo sie über ihre Spalte liefe, und mit
    ''' Leerzeichen bis zum Beginn der nächsten aufgefüllt. Indent (Pixel) verkürzt die erste Spalte,
    ''' weil tiefere Knoten weiter rechts beginnen.
    ''' </summary>
    Public Function FormatLine(ByVal Texts As IList(Of String), ByVal Indent As Integer) As String
        Dim sb As New StringBuilder
        Dim pos As Integer
        Dim columnEnd As Integer = -Indent
        Dim spaceWidth As Integer = Math.Max(1, CharWidth(" "c))
        For i As Integer = 0 To Texts.Count - 1
            If i >= _ColumnWidths.Length - 1 Then
                ' Letzte Spalte: bleibt wie sie ist.
                sb.Append(Texts(i))
                Exit For
            End If
            columnEnd += _ColumnWidths(i)
            For Each c As Char In If(Texts(i), "")
                Dim width As Integer = CharWidth(c)
                If pos + width > columnEnd Then Exit For
                sb.Append(c)
                pos += width
            Next
            While pos < columnEnd
                sb.Append(" "c)
                pos += spaceWidth
            End While
        Next
        Return sb.ToString()
    End Function
End Class
