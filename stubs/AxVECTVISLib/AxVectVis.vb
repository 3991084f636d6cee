' STAND-IN: a plain replacement for the wrapper of the third-party ActiveX viewer of HP-GL/2 and
' ISO files, which can't be had here (there is no COM). It draws only straight strokes: HP-GL/2
' PU, PD, PA and IN (type 1) and ISO G00/G01 blocks with X and Y words (type 3); every other
' command, arcs, text, pens, colours, zoom and pan are not drawn.
Imports System.ComponentModel
Imports System.Globalization
Imports System.Text.RegularExpressions

Namespace AxVECTVISLib
    Public Class AxVectVis
        Inherits Control
        Implements ISupportInitialize

        Private Testo As String = ""
        Private Tratti As New List(Of PointF())

        Public Property OcxState As AxHost.State

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>Reads the file's text; an error in reading reaches the caller.</summary>
        Public Sub CaricaFile(file As String)
            Testo = IO.File.ReadAllText(file)
        End Sub

        ''' <summary>Turns the loaded text into strokes (type 1 HP-GL/2, type 3 ISO) and repaints;
        ''' a coordinate times scale is a pixel.</summary>
        Public Sub InterpretaTipo(tipo As Integer, scala As Double)
            Dim nuovi As New List(Of PointF())
            Dim penna As Boolean = False
            Dim px As Double = 0, py As Double = 0
            Dim vaiA = Sub(x As Double, y As Double)
                           If penna Then nuovi.Add({New PointF(CSng(px * scala), CSng(py * scala)), New PointF(CSng(x * scala), CSng(y * scala))})
                           px = x
                           py = y
                       End Sub
            If tipo = 1 Then
                For Each istruzione In Testo.Split(";"c)
                    istruzione = istruzione.Trim()
                    If istruzione.Length < 2 Then Continue For
                    Dim comando = istruzione.Substring(0, 2).ToUpperInvariant()
                    If comando = "IN" Then
                        penna = False
                        px = 0
                        py = 0
                    ElseIf comando = "PU" OrElse comando = "PD" OrElse comando = "PA" Then
                        If comando = "PU" Then penna = False
                        If comando = "PD" Then penna = True
                        Dim valori = istruzione.Substring(2).Split({","c, " "c, ControlChars.Cr, ControlChars.Lf, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
                        For i = 0 To valori.Length - 2 Step 2
                            vaiA(Numero(valori(i)), Numero(valori(i + 1)))
                        Next
                    End If
                Next
            ElseIf tipo = 3 Then
                For Each blocco In Testo.Split({ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
                    Dim x As Double = px, y As Double = py, muove As Boolean = False
                    For Each parola As Match In Regex.Matches(blocco.ToUpperInvariant(), "([A-Z])([^A-Z\s]*)")
                        Dim valore = parola.Groups(2).Value
                        Select Case parola.Groups(1).Value
                            Case "G"
                                If Numero(valore) = 0 Then penna = False
                                If Numero(valore) = 1 Then penna = True
                            Case "X"
                                x = Numero(valore)
                                muove = True
                            Case "Y"
                                y = Numero(valore)
                                muove = True
                        End Select
                    Next
                    If muove Then vaiA(x, y)
                Next
            End If
            Tratti = nuovi
            Invalidate()
        End Sub

        Private Shared Function Numero(testo As String) As Double
            Return Double.Parse(testo, NumberStyles.Float, CultureInfo.InvariantCulture)
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each tratto In Tratti
                e.Graphics.DrawLine(Pens.Black, tratto(0).X, Height - tratto(0).Y, tratto(1).X, Height - tratto(1).Y)
            Next
        End Sub
    End Class
End Namespace
