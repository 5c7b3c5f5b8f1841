' Stand-in for the maker's table control (Framework.UserControls.UserTable), which can't be had. It
' lays the cells out by the column widths and row heights given, draws each cell's text with its
' font, colour, alignment and background, and the grid lines, on the screen (scrolling where the
' table is larger than the control) and page by page in printTable. LicenseKey is kept and checked
' by nothing.
Namespace UserControls

    Public Class UserTable
        Inherits UserControl

        Public Enum enumDefaultValuePriority
            [Default]
            Row
        End Enum

        Public Structure structText
            Public Font As Font
            Public TextFormat As StringFormat
            Public Color As Color
        End Structure

        Public Structure structField
            Public Text As structText
            Public Backcolor As Color
        End Structure

        Private lstSpaltenbreiten As New List(Of Integer)
        Private lstZeilenhöhen As New List(Of Integer)
        Private dicTexte As New Dictionary(Of Point, String)
        Private dicSpaltenwerte As New Dictionary(Of Integer, structField)
        Private dicZeilenwerte As New Dictionary(Of Integer, structField)
        Private blnKeineAktualisierung As Boolean

        Public Property LicenseKey As String
        Public Property GridLines As Boolean = True
        Public Property GridColor As Color = Color.Black
        Public Property StaticRowCount As Integer
        Public Property StaticColumnCount As Integer
        Public Property DefaultValuePriority As enumDefaultValuePriority
        Public Property GlobalDefaultValue As structField

        Public Sub New()
            DoubleBuffered = True
            AutoScroll = True
        End Sub

        ''' <summary>
        ''' No repaint while True; setting it back to False shows the table as it now is.
        ''' </summary>
        Public Property NoControlUpdate() As Boolean
            Get
                Return blnKeineAktualisierung
            End Get
            Set(ByVal value As Boolean)
                blnKeineAktualisierung = value
                If Not value Then aktualisiere()
            End Set
        End Property

        Public Property DefaultColumnValue(ByVal intSpalte As Integer) As structField
            Get
                Return If(dicSpaltenwerte.ContainsKey(intSpalte), dicSpaltenwerte(intSpalte), GlobalDefaultValue)
            End Get
            Set(ByVal value As structField)
                dicSpaltenwerte(intSpalte) = value
                aktualisiere()
            End Set
        End Property

        Public Property DefaultRowValue(ByVal intZeile As Integer) As structField
            Get
                Return If(dicZeilenwerte.ContainsKey(intZeile), dicZeilenwerte(intZeile), GlobalDefaultValue)
            End Get
            Set(ByVal value As structField)
                dicZeilenwerte(intZeile) = value
                aktualisiere()
            End Set
        End Property

        Public Property ValueText(ByVal intSpalte As Integer, ByVal intZeile As Integer) As String
            Get
                Dim strText As String = Nothing
                dicTexte.TryGetValue(New Point(intSpalte, intZeile), strText)
                Return strText
            End Get
            Set(ByVal value As String)
                dicTexte(New Point(intSpalte, intZeile)) = value
                aktualisiere()
            End Set
        End Property

        Public Sub clear()
            lstSpaltenbreiten.Clear()
            lstZeilenhöhen.Clear()
            dicTexte.Clear()
            dicSpaltenwerte.Clear()
            dicZeilenwerte.Clear()
            aktualisiere()
        End Sub

        Public Sub addFirstCell(ByVal intBreite As Integer, ByVal intHöhe As Integer)
            lstSpaltenbreiten.Add(intBreite)
            lstZeilenhöhen.Add(intHöhe)
            aktualisiere()
        End Sub

        Public Sub addColumn(ByVal intBreite As Integer)
            lstSpaltenbreiten.Add(intBreite)
            aktualisiere()
        End Sub

        Public Function addRow(ByVal intHöhe As Integer) As Integer
            lstZeilenhöhen.Add(intHöhe)
            aktualisiere()
            Return lstZeilenhöhen.Count - 1
        End Function

        ''' <summary>
        ''' Draws the table from column x and row y on into the rectangle, the static rows at the top
        ''' of every page, and moves x and y on. True while more pages follow: first down, then across.
        ''' </summary>
        Public Function printTable(ByVal objGraphics As Graphics, ByVal objBereich As Rectangle, ByRef x As Integer, ByRef y As Integer) As Boolean
            Dim intSpalteBis As Integer = x
            Dim intBreite As Integer = 0
            ' At least one column and one row per page, even where it is larger than the page.
            Do While intSpalteBis < lstSpaltenbreiten.Count AndAlso (intSpalteBis = x OrElse intBreite + lstSpaltenbreiten(intSpalteBis) <= objBereich.Width)
                intBreite += lstSpaltenbreiten(intSpalteBis)
                intSpalteBis += 1
            Loop

            ' Mono places a printer's text in points whatever the page unit, so the page is drawn in
            ' points; the table's sizes are in hundredths of an inch.
            objGraphics.PageUnit = GraphicsUnit.Point
            Dim intOben As Integer = objBereich.Top
            Dim intZeile As Integer = Math.Max(y, StaticRowCount)
            For intStatisch As Integer = 0 To Math.Min(StaticRowCount, lstZeilenhöhen.Count) - 1
                zeichneZeile(objGraphics, intStatisch, x, intSpalteBis, objBereich.Left, intOben, 0.72F)
                intOben += lstZeilenhöhen(intStatisch)
            Next
            Dim intErsteZeile As Integer = intZeile
            Do While intZeile < lstZeilenhöhen.Count AndAlso (intZeile = intErsteZeile OrElse intOben + lstZeilenhöhen(intZeile) <= objBereich.Bottom)
                zeichneZeile(objGraphics, intZeile, x, intSpalteBis, objBereich.Left, intOben, 0.72F)
                intOben += lstZeilenhöhen(intZeile)
                intZeile += 1
            Loop

            If intZeile < lstZeilenhöhen.Count Then
                y = intZeile
                Return True
            End If
            y = 0
            If intSpalteBis < lstSpaltenbreiten.Count Then
                x = intSpalteBis
                Return True
            End If
            x = 0
            Return False
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim intOben As Integer = AutoScrollPosition.Y
            For intZeile As Integer = 0 To lstZeilenhöhen.Count - 1
                zeichneZeile(e.Graphics, intZeile, 0, lstSpaltenbreiten.Count, AutoScrollPosition.X, intOben, 1)
                intOben += lstZeilenhöhen(intZeile)
            Next
        End Sub

        ''' <summary>
        ''' Draws a row with its sizes times the factor, for the unit of the Graphics.
        ''' </summary>
        Private Sub zeichneZeile(ByVal objGraphics As Graphics, ByVal intZeile As Integer, ByVal intSpalteVon As Integer, ByVal intSpalteBis As Integer, ByVal intLinks As Integer, ByVal intOben As Integer, ByVal sngFaktor As Single)
            For intSpalte As Integer = intSpalteVon To intSpalteBis - 1
                Dim objZelle As New RectangleF(intLinks * sngFaktor, intOben * sngFaktor, lstSpaltenbreiten(intSpalte) * sngFaktor, lstZeilenhöhen(intZeile) * sngFaktor)
                Dim objWert As structField = Zellwert(intSpalte, intZeile)

                If objWert.Backcolor.A > 0 Then
                    Using objPinsel As New SolidBrush(objWert.Backcolor)
                        objGraphics.FillRectangle(objPinsel, objZelle)
                    End Using
                End If
                Dim strText As String = ValueText(intSpalte, intZeile)
                If Not String.IsNullOrEmpty(strText) Then
                    Using objPinsel As New SolidBrush(If(objWert.Text.Color.A > 0, objWert.Text.Color, ForeColor))
                        objGraphics.DrawString(strText, If(objWert.Text.Font, Font), objPinsel, New RectangleF(objZelle.X + 2 * sngFaktor, objZelle.Y, objZelle.Width - 4 * sngFaktor, objZelle.Height), If(objWert.Text.TextFormat, StringFormat.GenericDefault))
                    End Using
                End If
                If GridLines Then
                    Using objStift As New Pen(GridColor)
                        objGraphics.DrawRectangle(objStift, objZelle.X, objZelle.Y, objZelle.Width, objZelle.Height)
                    End Using
                End If
                intLinks += lstSpaltenbreiten(intSpalte)
            Next
        End Sub

        ''' <summary>
        ''' A cell takes the default of its column or of its row, whichever DefaultValuePriority puts
        ''' first and has one set, else the global default.
        ''' </summary>
        Private Function Zellwert(ByVal intSpalte As Integer, ByVal intZeile As Integer) As structField
            If DefaultValuePriority = enumDefaultValuePriority.Row AndAlso dicZeilenwerte.ContainsKey(intZeile) Then Return dicZeilenwerte(intZeile)
            If dicSpaltenwerte.ContainsKey(intSpalte) Then Return dicSpaltenwerte(intSpalte)
            Return DefaultRowValue(intZeile)
        End Function

        Private Sub aktualisiere()
            If blnKeineAktualisierung Then Return
            Dim intBreite As Integer = 0
            For Each intWert As Integer In lstSpaltenbreiten
                intBreite += intWert
            Next
            Dim intHöhe As Integer = 0
            For Each intWert As Integer In lstZeilenhöhen
                intHöhe += intWert
            Next
            AutoScrollMinSize = New Size(intBreite + 1, intHöhe + 1)
            Invalidate()
        End Sub

    End Class

End Namespace
