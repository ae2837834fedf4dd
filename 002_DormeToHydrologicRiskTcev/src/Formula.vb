''' <summary>
''' Draws three formulas onto a Graphics surface of a given Size. Each formula is built piece by
''' piece from table strings, values read from a Tcev object, and hand-drawn brackets and arcs.
''' Every public Draw method first calls its matching Fit method, which repeats the same horizontal
''' layout without drawing. The Fit method shrinks a set of shared fonts from 12 and 9 points, 0.1
''' at a time, until the total width fits within s.Width. The Draw method then reads those shared
''' fonts, so each Draw/Fit pair must keep the same posX arithmetic: a spacing change in one has to
''' be copied to the other. The fonts are class-level state, replaced on every call, while the brush
''' and pen are built only once.
''' </summary>
<Runtime.InteropServices.ComVisible(False)> Public Class Formula
    ''' <summary>
    ''' The brush and pen are created once by the shared constructor and reused by every draw. Only
    ''' the font fields below are rebuilt.
    ''' </summary>
    Private Shared textBrush As SolidBrush
    Private Shared linePen As Pen
    ''' <summary>
    ''' These six fonts are rebuilt on each fit pass: the number, symbol and special fonts use the
    ''' main size, and the subscript ones use the small size. They are Nothing until the first fit
    ''' runs. Each draw refits and overwrites them, so the fonts left afterwards belong to the last
    ''' formula fitted.
    ''' </summary>
    Private Shared numberFont As Font
    Private Shared symbolFont As Font
    Private Shared subscriptFont As Font
    Private Shared subscriptSymbolFont As Font
    Private Shared specialFont As Font
    Private Shared smallSpecialFont As Font

    Shared Sub New()
        textBrush = New SolidBrush(Color.Black)
        linePen = New Pen(Color.Black, 1)
    End Sub

    ''' <summary>
    ''' Releases the shared fonts before a fit pass replaces them.
    ''' </summary>
    Private Shared Sub DisposeFonts()
        ' The array is built from the fields' current values, so on the very first call every
        ' entry is Nothing and is skipped. On later calls each old font is released before the fit
        ' pass assigns a new one.
        For Each oldFont As Font In {numberFont, symbolFont, subscriptFont, subscriptSymbolFont, specialFont, smallSpecialFont}
            If oldFont IsNot Nothing Then oldFont.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' Lays out one formula left to right, starting at x = 2. A running posX is advanced past each
    ''' piece, and the vertical layout hangs off a single baseline near the middle of s.Height. When
    ''' Alfa or Epsilon is NaN, a glyph from the table is drawn in the special font in place of the
    ''' number.
    ''' </summary>
    Public Shared Sub DrawGumbel(ByVal g As System.Drawing.Graphics, s As System.Drawing.Size, newTcev As Tcev)
        Dim numberHeight, subscriptHeight As Single
        Dim top, bottom As Point
        Dim textSize As SizeF
        Dim posX, baseline, subBaseline As Integer
        ' The fit must run first, because the size reads below and every MeasureString call use
        ' whatever fonts it leaves in the shared fields.
        FitGumbelFonts(g, s, newTcev)
        ' Font.Size is the em size in the font's unit (points by default), not a measured line
        ' height. It is used as the vertical unit for the baseline and the bracket spans.
        numberHeight = numberFont.Size
        subscriptHeight = subscriptFont.Size
        posX = 2
        ' For example, with s.Height = 60 and a fitted size of 12, baseline = CInt(30 + 6) = 36.
        ' With a subscript size of 9, subBaseline = CInt(36 + 1.8) = 38.
        baseline = CInt(s.Height / 2 + numberHeight / 2)
        subBaseline = CInt(baseline + 0.2 * subscriptHeight)
        ' Each piece is drawn with the bottom of its measured box on the baseline. posX then
        ' advances by the piece's width minus a small overlap (8, 2 and 4 pixels here) to pull the
        ' glyphs together. FitGumbelFonts repeats these exact offsets.
        textSize = g.MeasureString(StringTable.rb(0), symbolFont)
        g.DrawString(StringTable.rb(0), symbolFont, textBrush, posX, baseline - textSize.Height)
        posX += CInt(textSize.Width) - 8
        ' The subscript sits on subBaseline, slightly below the main baseline, and uses the
        ' smaller italic font.
        textSize = g.MeasureString(StringTable.rb(2), subscriptSymbolFont)
        g.DrawString(StringTable.rb(2), subscriptSymbolFont, textBrush, posX, subBaseline - textSize.Height)
        posX += CInt(textSize.Width) - 2
        textSize = g.MeasureString(StringTable.rb(4), symbolFont)
        g.DrawString(StringTable.rb(4), symbolFont, textBrush, posX, baseline - textSize.Height)
        posX += CInt(textSize.Width) - 4
        textSize = g.MeasureString(StringTable.rb(9), symbolFont)
        g.DrawString(StringTable.rb(9), symbolFont, textBrush, posX, baseline - textSize.Height)
        posX += CInt(textSize.Width)
        ' The opening square bracket is a vertical line from 2.5 em above the baseline to 1 em
        ' below it. With baseline 36 and size 12, that runs from y = 6 to y = 48. Two 6-pixel
        ' ticks point to the right.
        top = New Point(posX, CInt(baseline - 2.5 * numberHeight))
        bottom = New Point(posX, CInt(baseline + 1 * numberHeight))
        g.DrawLine(linePen, posX, top.Y, posX, bottom.Y)
        g.DrawLine(linePen, posX, top.Y, posX + 6, top.Y)
        g.DrawLine(linePen, posX, bottom.Y, posX + 6, bottom.Y)
        posX += 4
        textSize = g.MeasureString(StringTable.rb(13), symbolFont)
        g.DrawString(StringTable.rb(13), symbolFont, textBrush, posX, baseline - textSize.Height)
        posX += CInt(textSize.Width)
        top = New Point(posX, CInt(baseline - 2.5 * numberHeight))
        bottom = New Point(posX, CInt(baseline + 1 * numberHeight))
        ' GDI+ measures arc angles clockwise from the positive x-axis, so a start of 100 with a
        ' sweep of 160 covers 100 to 260 degrees. That is the left half of a 12-pixel-wide ellipse
        ' spanning the full bracket height, which draws a tall opening parenthesis.
        g.DrawArc(linePen, top.X, top.Y, 12, bottom.Y - top.Y, 100, 160)
        posX += 2
        ' A NaN Alfa is drawn as table entry 18 in the special font, 2 pixels lower than other
        ' text. A real value is drawn as table entry 21 followed by the number, formatted with
        ' table entry 23.
        If Double.IsNaN(newTcev.Alfa) Then
            textSize = g.MeasureString(StringTable.rb(18), specialFont)
            g.DrawString(StringTable.rb(18), specialFont, textBrush, posX, baseline - textSize.Height + 2)
            posX += CInt(textSize.Width)
        Else
            textSize = g.MeasureString(StringTable.rb(21) & newTcev.Alfa.ToString(StringTable.rb(23)), numberFont)
            g.DrawString(StringTable.rb(21) & newTcev.Alfa.ToString(StringTable.rb(23)), numberFont, textBrush, posX, baseline - textSize.Height)
            posX += CInt(textSize.Width)
        End If
        ' This inner pair of arcs spans 2 em above to 0.5 em below the baseline, so it is shorter
        ' than the outer pair and stays visibly nested inside it.
        top = New Point(posX, CInt(baseline - 2 * numberHeight))
        bottom = New Point(posX, CInt(baseline + 0.5 * numberHeight))
        g.DrawArc(linePen, top.X, top.Y, 12, bottom.Y - top.Y, 100, 160)
        posX += 2
        textSize = g.MeasureString(StringTable.rb(2), symbolFont)
        g.DrawString(StringTable.rb(2), symbolFont, textBrush, posX, baseline - textSize.Height)
        posX += CInt(textSize.Width) + 2
        ' After the Epsilon term, posX advances only 0.75 (NaN glyph) or 0.85 (number) of the
        ' measured width. This pulls the following closing arc back over the tail of the text's
        ' measured box.
        If Double.IsNaN(newTcev.Epsilon) Then
            textSize = g.MeasureString(StringTable.rb(29), specialFont)
            g.DrawString(StringTable.rb(29), specialFont, textBrush, posX, baseline - textSize.Height + 2)
            posX += CInt(textSize.Width * 0.75)
        Else
            textSize = g.MeasureString(StringTable.rb(33) & newTcev.Epsilon.ToString(StringTable.rb(23)), numberFont)
            g.DrawString(StringTable.rb(33) & newTcev.Epsilon.ToString(StringTable.rb(23)), numberFont, textBrush, posX, baseline - textSize.Height)
            posX += CInt(textSize.Width * 0.85)
        End If
        top = New Point(posX, CInt(baseline - 2 * numberHeight))
        bottom = New Point(posX, CInt(baseline + 0.5 * numberHeight))
        ' A start of 280 with a sweep of 160 covers 280 to 440 degrees, the right half of the
        ' ellipse, so this draws a closing parenthesis. Its visible stroke lies in the right part
        ' of the 12-pixel box that starts at posX.
        g.DrawArc(linePen, top.X, top.Y, 12, bottom.Y - top.Y, 280, 160)
        posX += 10
        top = New Point(posX, CInt(baseline - 2.5 * numberHeight))
        bottom = New Point(posX, CInt(baseline + 1 * numberHeight))
        g.DrawArc(linePen, top.X, top.Y, 12, bottom.Y - top.Y, 280, 160)
        ' The closing square bracket mirrors the opening one, with its ticks pointing left. Its
        ' rightmost pixel is posX, which the fit pass reaches and then exceeds by 2.
        posX += 20
        top = New Point(posX, CInt(baseline - 2.5 * numberHeight))
        bottom = New Point(posX, CInt(baseline + 1 * numberHeight))
        g.DrawLine(linePen, posX, top.Y, posX, bottom.Y)
        g.DrawLine(linePen, posX, top.Y, posX - 6, top.Y)
        g.DrawLine(linePen, posX, bottom.Y, posX - 6, bottom.Y)
    End Sub

    ''' <summary>
    ''' Repeats DrawGumbel's posX sums without drawing, rebuilding the fonts at 12 and 9 points and
    ''' then 0.1 smaller each pass until the sum fits. The loop ends either when the width fits or
    ''' when the shrink limit is reached, so it always terminates. It chooses the Alfa and Epsilon
    ''' branches with the same NaN tests as the draw.
    ''' </summary>
    Private Shared Sub FitGumbelFonts(ByVal g As System.Drawing.Graphics, s As System.Drawing.Size, newTcev As Tcev)
        Dim textSize As SizeF
        Dim fontSize As Single = 12
        Dim smallFontSize As Single = 9
        Dim stepSize As Single = -0.1
        Dim posX As Integer
        Do
            posX = 2
            ' Each pass allocates six new fonts, so the previous set is released first. Otherwise
            ' up to about eighty passes would leave hundreds of undisposed GDI+ font handles.
            DisposeFonts()
            numberFont = New Font(FontFamily.GenericSansSerif, fontSize, FontStyle.Regular)
            symbolFont = New Font(FontFamily.GenericSansSerif, fontSize, FontStyle.Italic)
            subscriptFont = New Font(FontFamily.GenericSansSerif, smallFontSize, FontStyle.Regular)
            subscriptSymbolFont = New Font(FontFamily.GenericSansSerif, smallFontSize, FontStyle.Italic)
            ' The special fonts use a family name taken from the table rather than a generic
            ' family.
            specialFont = New Font(StringTable.rb(36), fontSize, FontStyle.Regular)
            smallSpecialFont = New Font(StringTable.rb(36), smallFontSize, FontStyle.Regular)
            textSize = g.MeasureString(StringTable.rb(0), symbolFont)
            posX += CInt(textSize.Width) - 8
            textSize = g.MeasureString(StringTable.rb(2), subscriptSymbolFont)
            posX += CInt(textSize.Width) - 2
            textSize = g.MeasureString(StringTable.rb(4), symbolFont)
            posX += CInt(textSize.Width) - 4
            textSize = g.MeasureString(StringTable.rb(9), symbolFont)
            posX += CInt(textSize.Width)
            posX += 4
            textSize = g.MeasureString(StringTable.rb(13), symbolFont)
            posX += CInt(textSize.Width)
            posX += 2
            If Double.IsNaN(newTcev.Alfa) Then
                textSize = g.MeasureString(StringTable.rb(18), specialFont)
                posX += CInt(textSize.Width)
            Else
                textSize = g.MeasureString(StringTable.rb(21) & newTcev.Alfa.ToString(StringTable.rb(23)), numberFont)
                posX += CInt(textSize.Width)
            End If
            posX += 2
            textSize = g.MeasureString(StringTable.rb(2), symbolFont)
            posX += CInt(textSize.Width) + 2
            If Double.IsNaN(newTcev.Epsilon) Then
                textSize = g.MeasureString(StringTable.rb(29), specialFont)
                posX += CInt(textSize.Width * 0.75)
            Else
                textSize = g.MeasureString(StringTable.rb(33) & newTcev.Epsilon.ToString(StringTable.rb(23)), numberFont)
                posX += CInt(textSize.Width * 0.85)
            End If
            ' The 10 matches the draw's step to the second closing arc. The 22 is the draw's 20 to
            ' the closing bracket plus a 2-pixel right margin.
            posX += 10
            posX += 22
            If posX > s.Width Then
                ' Both sizes shrink by 0.1 per pass. The shrinking stops once the small size
                ' is down to 1 (the main size is then 4), so a surface too narrow for that gets
                ' the formula at that size, cut at the edge, and the Font constructor never sees
                ' a size of zero.
                fontSize += stepSize
                smallFontSize += stepSize
            End If
        Loop While posX > s.Width AndAlso smallFontSize > 1
    End Sub

    ''' <summary>
    ''' Draws a second formula whose numbers are computed here from Tcev fields rather than shown
    ''' raw. It follows the same bracket, arc and raised-piece layout as the other two methods.
    ''' </summary>
    Public Shared Sub DrawCurvaCrescita(ByVal g As System.Drawing.Graphics, s As System.Drawing.Size, newTcev As Tcev)
        Dim l1Text, expEtaText, powText, expRatioText As String
        Dim numberHeight, subscriptHeight As Single
        Dim top, bottom As Point
        Dim textSize As SizeF
        Dim posX, baseline, subBaseline As Integer
        Dim value As Double
        ' When ParametriCurvaCrescitaStimati is False, nothing is drawn and no fit runs, so the
        ' shared fonts keep whatever sizes the previous fit left.
        If Not newTcev.ParametriCurvaCrescitaStimati Then
            Exit Sub
        End If
        FitCurvaCrescitaFonts(g, s, newTcev)
        ' These three derived strings must match the ones FitCurvaCrescitaFonts measures. For
        ' example, with Eta = 0, L1 = 4, Ts = 2 and Ls = 3, the texts are exp(0) = 1, −3·4^0.5 =
        ' −6 and exp(0/2) = 1, each formatted with table entry 23.
        l1Text = StringTable.rb(21) & newTcev.L1.ToString(StringTable.rb(23))
        value = Math.Exp(newTcev.Eta)
        expEtaText = value.ToString(StringTable.rb(23))
        ' These are Double operations, so Ts = 0 yields an infinite exponent rather than an
        ' exception. A negative L1 with a non-integer exponent yields NaN, and in either case the
        ' text shows whatever ToString produces for that value.
        value = -newTcev.Ls * Math.Pow(newTcev.L1, 1 / newTcev.Ts)
        powText = value.ToString(StringTable.rb(23))
        value = Math.Exp(newTcev.Eta / newTcev.Ts)
        expRatioText = value.ToString(StringTable.rb(23))
        numberHeight = numberFont.Size
        subscriptHeight = subscriptFont.Size
        posX = 2
        baseline = CInt(s.Height / 2 + numberHeight / 2)
        subBaseline = CInt(baseline + 0.2 * subscriptHeight)
        textSize = g.MeasureString(StringTable.rb(0), symbolFont)
        g.DrawString(StringTable.rb(0), symbolFont, textBrush, posX, baseline - textSize.Height)
        posX += CInt(textSize.Width) - 8
        ' The subscript and following symbol use table entries 43 and 46 instead of the 2 and 4
        ' used by the other two formulas. The surrounding offsets are the same.
        textSize = g.MeasureString(StringTable.rb(43), subscriptSymbolFont)
        g.DrawString(StringTable.rb(43), subscriptSymbolFont, textBrush, posX, subBaseline - textSize.Height)
        posX += CInt(textSize.Width) - 2
        textSize = g.MeasureString(StringTable.rb(46), symbolFont)
        g.DrawString(StringTable.rb(46), symbolFont, textBrush, posX, baseline - textSize.Height)
        posX += CInt(textSize.Width) - 4
        textSize = g.MeasureString(StringTable.rb(9), symbolFont)
        g.DrawString(StringTable.rb(9), symbolFont, textBrush, posX, baseline - textSize.Height)
        posX += CInt(textSize.Width)
        top = New Point(posX, CInt(baseline - 2.5 * numberHeight))
        bottom = New Point(posX, CInt(baseline + 1 * numberHeight))
        g.DrawLine(linePen, posX, top.Y, posX, bottom.Y)
        g.DrawLine(linePen, posX, top.Y, posX + 6, top.Y)
        g.DrawLine(linePen, posX, bottom.Y, posX + 6, bottom.Y)
        posX += 4
        textSize = g.MeasureString(l1Text, numberFont)
        g.DrawString(l1Text, numberFont, textBrush, posX, baseline - textSize.Height)
        posX += CInt(textSize.Width)
        ' Each number is wrapped in a short pair of arcs. The opening arc is drawn at the number's
        ' start, and posX then moves 2 pixels in.
        top = New Point(posX, CInt(baseline - 2 * numberHeight))
        bottom = New Point(posX, CInt(baseline + 0.5 * numberHeight))
        g.DrawArc(linePen, top.X, top.Y, 12, bottom.Y - top.Y, 100, 160)
        posX += 2
        textSize = g.MeasureString(expEtaText, numberFont)
        g.DrawString(expEtaText, numberFont, textBrush, posX, baseline - textSize.Height)
        ' Backing up 12 places the closing arc's 12-pixel box so that its right half, the part
        ' actually drawn, ends where the number's measured box ends. The following +12 restores
        ' posX to that end.
        posX += CInt(textSize.Width) - 12
        top = New Point(posX, CInt(baseline - 2 * numberHeight))
        bottom = New Point(posX, CInt(baseline + 0.5 * numberHeight))
        g.DrawArc(linePen, top.X, top.Y, 12, bottom.Y - top.Y, 280, 160)
        posX += 12
        ' Table entry 52 is raised: the top of its box sits 1.5 of its own heights above the
        ' baseline, which sets it at superscript position.
        textSize = g.MeasureString(StringTable.rb(52), symbolFont)
        g.DrawString(StringTable.rb(52), symbolFont, textBrush, posX, CInt(baseline - 1.5 * textSize.Height))
        posX += CInt(textSize.Width) - 2
        textSize = g.MeasureString(powText, numberFont)
        g.DrawString(powText, numberFont, textBrush, posX, baseline - textSize.Height)
        posX += CInt(textSize.Width)
        top = New Point(posX, CInt(baseline - 2 * numberHeight))
        bottom = New Point(posX, CInt(baseline + 0.5 * numberHeight))
        g.DrawArc(linePen, top.X, top.Y, 12, bottom.Y - top.Y, 100, 160)
        posX += 2
        textSize = g.MeasureString(expRatioText, numberFont)
        g.DrawString(expRatioText, numberFont, textBrush, posX, baseline - textSize.Height)
        posX += CInt(textSize.Width) - 12
        top = New Point(posX, CInt(baseline - 2 * numberHeight))
        bottom = New Point(posX, CInt(baseline + 0.5 * numberHeight))
        g.DrawArc(linePen, top.X, top.Y, 12, bottom.Y - top.Y, 280, 160)
        posX += 12
        textSize = g.MeasureString(StringTable.rb(52), symbolFont)
        g.DrawString(StringTable.rb(52), symbolFont, textBrush, posX, CInt(baseline - 1.5 * textSize.Height))
        posX += CInt(textSize.Width) + 2
        ' The draw steps 2 and then 8 pixels to the closing bracket. The fit steps 2 and then 10
        ' over the same span, which leaves a 2-pixel margin.
        posX += 8
        top = New Point(posX, CInt(baseline - 2.5 * numberHeight))
        bottom = New Point(posX, CInt(baseline + 1 * numberHeight))
        g.DrawLine(linePen, posX, top.Y, posX, bottom.Y)
        g.DrawLine(linePen, posX, top.Y, posX - 6, top.Y)
        g.DrawLine(linePen, posX, bottom.Y, posX - 6, bottom.Y)
    End Sub

    ''' <summary>
    ''' Repeats DrawCurvaCrescita's layout without drawing, with the same derived strings. It
    ''' stops shrinking at the same smallest size.
    ''' </summary>
    Private Shared Sub FitCurvaCrescitaFonts(ByVal g As System.Drawing.Graphics, s As System.Drawing.Size, newTcev As Tcev)
        Dim expEtaText, powText, expRatioText As String
        Dim fontSize, smallFontSize As Single
        Dim textSize As SizeF
        Dim posX As Integer
        Dim stepSize As Single
        ' The derived strings are built once, outside the loop, because only the fonts change
        ' between passes.
        Dim l1Text As String = StringTable.rb(21) & newTcev.L1.ToString(StringTable.rb(23))
        Dim value As Double = Math.Exp(newTcev.Eta)
        expEtaText = value.ToString(StringTable.rb(23))
        value = -newTcev.Ls * Math.Pow(newTcev.L1, 1 / newTcev.Ts)
        powText = value.ToString(StringTable.rb(23))
        value = Math.Exp(newTcev.Eta / newTcev.Ts)
        expRatioText = value.ToString(StringTable.rb(23))
        fontSize = 12
        smallFontSize = 9
        stepSize = -0.1
        Do
            DisposeFonts()
            numberFont = New Font(FontFamily.GenericSansSerif, fontSize, FontStyle.Regular)
            symbolFont = New Font(FontFamily.GenericSansSerif, fontSize, FontStyle.Italic)
            subscriptFont = New Font(FontFamily.GenericSansSerif, smallFontSize, FontStyle.Regular)
            subscriptSymbolFont = New Font(FontFamily.GenericSansSerif, smallFontSize, FontStyle.Italic)
            specialFont = New Font(StringTable.rb(36), fontSize, FontStyle.Regular)
            smallSpecialFont = New Font(StringTable.rb(36), smallFontSize, FontStyle.Regular)
            ' posX is reset at the start of every pass, so each pass measures the whole formula
            ' afresh at the new size.
            posX = 2
            textSize = g.MeasureString(StringTable.rb(0), symbolFont)
            posX += CInt(textSize.Width) - 8
            textSize = g.MeasureString(StringTable.rb(43), subscriptSymbolFont)
            posX += CInt(textSize.Width) - 2
            textSize = g.MeasureString(StringTable.rb(46), symbolFont)
            posX += CInt(textSize.Width) - 4
            textSize = g.MeasureString(StringTable.rb(9), symbolFont)
            posX += CInt(textSize.Width)
            posX += 4
            textSize = g.MeasureString(l1Text, numberFont)
            posX += CInt(textSize.Width)
            posX += 2
            textSize = g.MeasureString(expEtaText, numberFont)
            ' The −12 and +12 cancel each other, exactly as the back-up before each closing arc
            ' does in the draw.
            posX += CInt(textSize.Width) - 12
            posX += 12
            textSize = g.MeasureString(StringTable.rb(52), symbolFont)
            posX += CInt(textSize.Width) - 2
            textSize = g.MeasureString(powText, numberFont)
            posX += CInt(textSize.Width)
            posX += 2
            textSize = g.MeasureString(expRatioText, numberFont)
            posX += CInt(textSize.Width) - 12
            posX += 12
            textSize = g.MeasureString(StringTable.rb(52), symbolFont)
            posX += CInt(textSize.Width) + 2
            ' The 10 is the draw's final 8-pixel step plus a 2-pixel margin.
            posX += 10
            If posX > s.Width Then
                fontSize += stepSize
                smallFontSize += stepSize
            End If
        Loop While posX > s.Width AndAlso smallFontSize > 1
    End Sub

    ''' <summary>
    ''' Draws a third formula with two similar terms, each of the form number, glyph, parenthesis,
    ''' and a fraction. When ParametriStimati is False, every number is replaced by a special-font
    ''' glyph carrying a small label from table entry 59 (first term) or 68 (second term).
    ''' </summary>
    Public Shared Sub DrawTcev(ByVal g As System.Drawing.Graphics, s As System.Drawing.Size, newTcev As Tcev)
        Dim numberHeight, subscriptHeight As Single
        Dim top, bottom As Point
        Dim textSize As SizeF
        Dim posX, baseline, subBaseline As Integer
        Dim labelSize As SizeF
        Dim lineY, centerX As Integer
        FitTcevFonts(g, s, newTcev)
        numberHeight = numberFont.Size
        subscriptHeight = subscriptFont.Size
        posX = 2
        baseline = CInt(s.Height / 2 + numberHeight / 2)
        subBaseline = CInt(baseline + 0.2 * subscriptHeight)
        textSize = g.MeasureString(StringTable.rb(0), symbolFont)
        g.DrawString(StringTable.rb(0), symbolFont, textBrush, posX, baseline - textSize.Height)
        posX += CInt(textSize.Width) - 8
        textSize = g.MeasureString(StringTable.rb(2), subscriptSymbolFont)
        g.DrawString(StringTable.rb(2), subscriptSymbolFont, textBrush, posX, subBaseline - textSize.Height)
        posX += CInt(textSize.Width) - 2
        textSize = g.MeasureString(StringTable.rb(4), symbolFont)
        g.DrawString(StringTable.rb(4), symbolFont, textBrush, posX, baseline - textSize.Height)
        posX += CInt(textSize.Width) - 4
        textSize = g.MeasureString(StringTable.rb(9), symbolFont)
        g.DrawString(StringTable.rb(9), symbolFont, textBrush, posX, baseline - textSize.Height)
        posX += CInt(textSize.Width)
        top = New Point(posX, CInt(baseline - 2.5 * numberHeight))
        bottom = New Point(posX, CInt(baseline + 1 * numberHeight))
        g.DrawLine(linePen, posX, top.Y, posX, bottom.Y)
        g.DrawLine(linePen, posX, top.Y, posX + 6, top.Y)
        g.DrawLine(linePen, posX, bottom.Y, posX + 6, bottom.Y)
        posX += 4
        ' The unestimated form draws a glyph and then centres its label on the glyph's right edge.
        ' For example, if the glyph ends at x = 100 and the label is 10 wide, the label spans x =
        ' 95 to 105 and posX becomes 105.
        If Not newTcev.ParametriStimati Then
            textSize = g.MeasureString(StringTable.rb(56), specialFont)
            g.DrawString(StringTable.rb(56), specialFont, textBrush, posX, baseline - textSize.Height + 2)
            posX += CInt(textSize.Width)
            labelSize = g.MeasureString(StringTable.rb(59), subscriptFont)
            g.DrawString(StringTable.rb(59), subscriptFont, textBrush, CInt(posX - labelSize.Width / 2), baseline - labelSize.Height + 3)
            posX += CInt(labelSize.Width / 2)
        Else
            ' The estimated L1 and L2 values use format table entry 61, while the fraction
            ' denominators use entry 23.
            textSize = g.MeasureString(StringTable.rb(21) & newTcev.L1.ToString(StringTable.rb(61)), numberFont)
            g.DrawString(StringTable.rb(21) & newTcev.L1.ToString(StringTable.rb(61)), numberFont, textBrush, posX, baseline - textSize.Height)
            posX += CInt(textSize.Width)
        End If
        textSize = g.MeasureString(StringTable.rb(9), symbolFont)
        g.DrawString(StringTable.rb(9), symbolFont, textBrush, posX, baseline - textSize.Height)
        posX += CInt(textSize.Width)
        top = New Point(posX, CInt(baseline - 2.5 * numberHeight))
        bottom = New Point(posX, CInt(baseline + 1 * numberHeight))
        g.DrawArc(linePen, top.X, top.Y, 12, bottom.Y - top.Y, 100, 160)
        posX += 2
        textSize = g.MeasureString(StringTable.rb(21), symbolFont)
        g.DrawString(StringTable.rb(21), symbolFont, textBrush, posX, baseline - textSize.Height)
        posX += CInt(textSize.Width) + 2
        ' The denominator is measured before anything is drawn because the fraction bar's length
        ' is its width.
        If Not newTcev.ParametriStimati Then
            textSize = g.MeasureString(StringTable.rb(66), specialFont)
        Else
            textSize = g.MeasureString(newTcev.T1.ToString(StringTable.rb(23)), numberFont)
        End If
        ' top and bottom still hold the tall arc's span, so the bar sits halfway up it. For
        ' example, with baseline 36 and size 12, the span is 6 to 48 and lineY = 27.
        lineY = CInt(top.Y + (bottom.Y - top.Y) / 2)
        ' centerX is shared by the denominator, drawn 2 pixels below the bar, and by the numerator
        ' from table entry 2, drawn above it. This keeps both centred on the bar.
        centerX = CInt(posX + textSize.Width / 2)
        g.DrawLine(linePen, CSng(posX), CSng(lineY), posX + textSize.Width, CSng(lineY))
        If Not newTcev.ParametriStimati Then
            g.DrawString(StringTable.rb(66), specialFont, textBrush, CInt(centerX - textSize.Width / 2), lineY + 2)
            labelSize = g.MeasureString(StringTable.rb(59), subscriptFont)
            g.DrawString(StringTable.rb(59), subscriptFont, textBrush, CInt(posX + textSize.Width - labelSize.Width / 2), CInt(lineY + labelSize.Height / 2))
            ' Advancing slightly less than the bar's width (4 pixels less for the glyph, 6 for a
            ' number) tucks the closing arc against the fraction.
            posX += CInt(textSize.Width) - 4
        Else
            g.DrawString(newTcev.T1.ToString(StringTable.rb(23)), numberFont, textBrush, CInt(centerX - textSize.Width / 2), lineY + 2)
            posX += CInt(textSize.Width) - 6
        End If
        labelSize = g.MeasureString(StringTable.rb(2), symbolFont)
        ' The numerator's box top is 1.5 of its own heights above the baseline, which keeps it
        ' clear above the bar at lineY.
        g.DrawString(StringTable.rb(2), symbolFont, textBrush, CInt(centerX - labelSize.Width / 2), CInt(baseline - 1.5 * labelSize.Height))
        top = New Point(posX, CInt(baseline - 2.5 * numberHeight))
        bottom = New Point(posX, CInt(baseline + 1 * numberHeight))
        g.DrawArc(linePen, top.X, top.Y, 12, bottom.Y - top.Y, 280, 160)
        ' The 14-pixel gap separates the first term from the second. The second term repeats the
        ' first with L2, T2 and the label from table entry 68.
        posX += 14
        If Not newTcev.ParametriStimati Then
            textSize = g.MeasureString(StringTable.rb(56), specialFont)
            g.DrawString(StringTable.rb(56), specialFont, textBrush, posX, baseline - textSize.Height + 2)
            posX += CInt(textSize.Width)
            labelSize = g.MeasureString(StringTable.rb(68), subscriptFont)
            g.DrawString(StringTable.rb(68), subscriptFont, textBrush, CInt(posX - labelSize.Width / 2), baseline - labelSize.Height + 3)
            posX += CInt(labelSize.Width / 2)
        Else
            textSize = g.MeasureString(StringTable.rb(21) & newTcev.L2.ToString(StringTable.rb(61)), numberFont)
            g.DrawString(StringTable.rb(21) & newTcev.L2.ToString(StringTable.rb(61)), numberFont, textBrush, posX, baseline - textSize.Height)
            posX += CInt(textSize.Width)
        End If
        textSize = g.MeasureString(StringTable.rb(9), symbolFont)
        g.DrawString(StringTable.rb(9), symbolFont, textBrush, posX, baseline - textSize.Height)
        posX += CInt(textSize.Width)
        top = New Point(posX, CInt(baseline - 2.5 * numberHeight))
        bottom = New Point(posX, CInt(baseline + 1 * numberHeight))
        g.DrawArc(linePen, top.X, top.Y, 12, bottom.Y - top.Y, 100, 160)
        posX += 2
        textSize = g.MeasureString(StringTable.rb(21), symbolFont)
        g.DrawString(StringTable.rb(21), symbolFont, textBrush, posX, baseline - textSize.Height)
        posX += CInt(textSize.Width) + 2
        If Not newTcev.ParametriStimati Then
            textSize = g.MeasureString(StringTable.rb(66), specialFont)
        Else
            textSize = g.MeasureString(newTcev.T2.ToString(StringTable.rb(23)), numberFont)
        End If
        lineY = CInt(top.Y + (bottom.Y - top.Y) / 2)
        centerX = CInt(posX + textSize.Width / 2)
        g.DrawLine(linePen, CSng(posX), CSng(lineY), posX + textSize.Width, CSng(lineY))
        If Not newTcev.ParametriStimati Then
            g.DrawString(StringTable.rb(66), specialFont, textBrush, CInt(centerX - textSize.Width / 2), lineY + 2)
            labelSize = g.MeasureString(StringTable.rb(68), subscriptFont)
            g.DrawString(StringTable.rb(68), subscriptFont, textBrush, CInt(posX + textSize.Width - labelSize.Width / 2), CInt(lineY + labelSize.Height / 2))
            posX += CInt(textSize.Width) - 4
        Else
            g.DrawString(newTcev.T2.ToString(StringTable.rb(23)), numberFont, textBrush, CInt(centerX - textSize.Width / 2), lineY + 2)
            posX += CInt(textSize.Width) - 6
        End If
        labelSize = g.MeasureString(StringTable.rb(2), symbolFont)
        g.DrawString(StringTable.rb(2), symbolFont, textBrush, CInt(centerX - labelSize.Width / 2), CInt(baseline - 1.5 * labelSize.Height))
        top = New Point(posX, CInt(baseline - 2.5 * numberHeight))
        bottom = New Point(posX, CInt(baseline + 1 * numberHeight))
        g.DrawArc(linePen, top.X, top.Y, 12, bottom.Y - top.Y, 280, 160)
        ' The closing square bracket ends at posX. The fit adds 22 here to leave a 2-pixel margin.
        posX += 20
        top = New Point(posX, CInt(baseline - 2.5 * numberHeight))
        bottom = New Point(posX, CInt(baseline + 1 * numberHeight))
        g.DrawLine(linePen, posX, top.Y, posX, bottom.Y)
        g.DrawLine(linePen, posX, top.Y, posX - 6, top.Y)
        g.DrawLine(linePen, posX, bottom.Y, posX - 6, bottom.Y)
    End Sub

    ''' <summary>
    ''' Repeats DrawTcev's posX sums for whichever ParametriStimati branch will be drawn, shrinking
    ''' the fonts until the sum fits. Like the other fit methods, it stops after the small size
    ''' drops to 1.
    ''' </summary>
    Private Shared Sub FitTcevFonts(ByVal g As System.Drawing.Graphics, s As System.Drawing.Size, newTcev As Tcev)
        Dim textSize As SizeF
        Dim labelSize As SizeF
        Dim fontSize As Single = 12
        Dim smallFontSize As Single = 9
        Dim stepSize As Single = -0.1
        Dim posX As Integer
        Do
            posX = 2
            DisposeFonts()
            numberFont = New Font(FontFamily.GenericSansSerif, fontSize, FontStyle.Regular)
            symbolFont = New Font(FontFamily.GenericSansSerif, fontSize, FontStyle.Italic)
            subscriptFont = New Font(FontFamily.GenericSansSerif, smallFontSize, FontStyle.Regular)
            subscriptSymbolFont = New Font(FontFamily.GenericSansSerif, smallFontSize, FontStyle.Italic)
            specialFont = New Font(StringTable.rb(36), fontSize, FontStyle.Regular)
            smallSpecialFont = New Font(StringTable.rb(36), smallFontSize, FontStyle.Regular)
            textSize = g.MeasureString(StringTable.rb(0), symbolFont)
            posX += CInt(textSize.Width) - 8
            textSize = g.MeasureString(StringTable.rb(2), subscriptSymbolFont)
            posX += CInt(textSize.Width) - 2
            textSize = g.MeasureString(StringTable.rb(4), symbolFont)
            posX += CInt(textSize.Width) - 4
            textSize = g.MeasureString(StringTable.rb(9), symbolFont)
            posX += CInt(textSize.Width)
            posX += 4
            If Not newTcev.ParametriStimati Then
                textSize = g.MeasureString(StringTable.rb(56), specialFont)
                posX += CInt(textSize.Width)
                labelSize = g.MeasureString(StringTable.rb(59), subscriptFont)
                ' Only half the label width is added because the draw centres the label on the
                ' glyph's right edge.
                posX += CInt(labelSize.Width / 2)
            Else
                textSize = g.MeasureString(StringTable.rb(21) & newTcev.L1.ToString(StringTable.rb(61)), numberFont)
                posX += CInt(textSize.Width)
            End If
            textSize = g.MeasureString(StringTable.rb(9), symbolFont)
            posX += CInt(textSize.Width)
            posX += 2
            textSize = g.MeasureString(StringTable.rb(21), symbolFont)
            posX += CInt(textSize.Width) + 2
            If Not newTcev.ParametriStimati Then
                textSize = g.MeasureString(StringTable.rb(66), specialFont)
            Else
                textSize = g.MeasureString(newTcev.T1.ToString(StringTable.rb(23)), numberFont)
            End If
            ' The −4 and −6 here must stay in step with the matching advances after each fraction
            ' in DrawTcev.
            If Not newTcev.ParametriStimati Then
                posX += CInt(textSize.Width) - 4
            Else
                posX += CInt(textSize.Width) - 6
            End If
            posX += 14
            If Not newTcev.ParametriStimati Then
                textSize = g.MeasureString(StringTable.rb(56), specialFont)
                posX += CInt(textSize.Width)
                labelSize = g.MeasureString(StringTable.rb(68), subscriptFont)
                posX += CInt(labelSize.Width / 2)
            Else
                textSize = g.MeasureString(StringTable.rb(21) & newTcev.L2.ToString(StringTable.rb(61)), numberFont)
                posX += CInt(textSize.Width)
            End If
            textSize = g.MeasureString(StringTable.rb(9), symbolFont)
            posX += CInt(textSize.Width)
            posX += 2
            textSize = g.MeasureString(StringTable.rb(21), symbolFont)
            posX += CInt(textSize.Width) + 2
            If Not newTcev.ParametriStimati Then
                textSize = g.MeasureString(StringTable.rb(66), specialFont)
            Else
                textSize = g.MeasureString(newTcev.T2.ToString(StringTable.rb(23)), numberFont)
            End If
            If Not newTcev.ParametriStimati Then
                posX += CInt(textSize.Width) - 4
            Else
                posX += CInt(textSize.Width) - 6
            End If
            ' The 22 is the draw's 20-pixel step to the closing bracket plus a 2-pixel margin.
            posX += 22
            If posX > s.Width Then
                fontSize += stepSize
                smallFontSize += stepSize
            End If
        Loop While posX > s.Width AndAlso smallFontSize > 1
    End Sub
End Class
