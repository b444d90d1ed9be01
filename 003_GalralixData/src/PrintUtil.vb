' Draws text and images onto a supplied GDI+ Graphics surface, using a cursor (x, y) that starts
' at (20, 20). The Write methods draw at the cursor and leave it in place. The WriteLine methods
' measure how tall the text wraps within PAPER_WIDTH, raise that height to at least LINE_HEIGHT,
' draw, and then move y down by that height. SetCenterScreen, SetLeftScreen and SetRightScreen
' pick the StringFormat that every later draw uses for horizontal alignment. The positional
' methods draw at explicit coordinates and never move the cursor. Dispose releases the fonts,
' formats and black brush this class creates, but not the Graphics, which the caller owns.
Imports System.Drawing.Font
Imports System.Drawing.SolidBrush
Imports System.Drawing.Brush
Imports System.Drawing
Imports System.Data.SqlClient
Imports Microsoft.ApplicationBlocks.Data
Imports Galralix.BLL


Public Class PrintUtil
    Implements IDisposable
    Property CurrentX() As Integer
        Get
            Return x
        End Get
        Set(ByVal Value As Integer)
            x = Value
        End Set
    End Property

    Property CurrentY() As Integer
        Get
            Return y
        End Get
        Set(ByVal Value As Integer)
            y = Value
        End Set
    End Property

    Property Graphics() As Graphics
        Get
            Return m_pGraphics
        End Get
        Set(ByVal Value As Graphics)
            m_pGraphics = Value
        End Set
    End Property


    Property BoldFont() As Drawing.Font
        Get
            Return m_pBoldFont
        End Get
        Set(ByVal Value As Drawing.Font)
            m_pBoldFont = Value
        End Set
    End Property
    Property NormalFont() As Drawing.Font
        Get
            Return m_pNormalFont
        End Get
        Set(ByVal Value As Drawing.Font)
            m_pNormalFont = Value
        End Set
    End Property

    ''' <summary>
    ''' Alignment starts at left (Near), and the five Tahoma fonts are built in points, so their
    ''' pixel size follows the Graphics unit and resolution.
    ''' </summary>
    Sub New(ByVal g As Graphics)
        m_pGraphics = g
        m_NormalFormat.Alignment = StringAlignment.Near
        m_MiddleFormat.Alignment = StringAlignment.Center
        m_RightFormat.Alignment = StringAlignment.Far
        m_CurrentFormat = m_NormalFormat

        x = 20
        y = 20

        m_pBoldFont = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
        m_pNormalFont = New Font("Tahoma", 9, FontStyle.Regular, GraphicsUnit.Point)
        m_pSmallFont = New Font("Tahoma", 8, FontStyle.Regular, GraphicsUnit.Point)

        m_pBigFont = New Font("Tahoma", 13, FontStyle.Bold, GraphicsUnit.Point)
        m_pVeryBigFont = New Font("Tahoma", 20, FontStyle.Bold, GraphicsUnit.Point)

    End Sub

    ''' <summary>
    ''' Shadows hides any inherited Dispose. Fonts assigned through BoldFont or NormalFont are
    ''' disposed here too, because whichever font the field holds at that time is released.
    ''' Brushes.Gray is a shared system brush and is not disposed.
    ''' </summary>
    Shadows Sub Dispose() Implements IDisposable.Dispose
        m_MiddleFormat.Dispose()
        m_NormalFormat.Dispose()
        m_RightFormat.Dispose()
        m_pForeBrush.Dispose()
        m_pBoldFont.Dispose()
        m_pNormalFont.Dispose()
        m_pSmallFont.Dispose()
        m_pBigFont.Dispose()
        m_pVeryBigFont.Dispose()
    End Sub

    Sub DrawImage(ByVal img As Image, ByVal nX As Integer, ByVal nY As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer)
        Graphics.DrawImage(img, nX, nY, nWidth, nHeight)
    End Sub

    Sub Write(ByVal input As String)
        ' The layout rectangle is only LINE_HEIGHT tall and is not measured, so a string that
        ' wraps past one line is clipped.
        Graphics.DrawString(input, m_pNormalFont, m_pForeBrush, New RectangleF(x, y, PAPER_WIDTH, LINE_HEIGHT), m_CurrentFormat)
    End Sub

    Sub WriteBold(ByVal input As String)
        ' The rectangle is 5 units taller than LINE_HEIGHT, which gives the bold font room without
        ' moving the cursor.
        Graphics.DrawString(input, m_pBoldFont, m_pForeBrush, New RectangleF(x, y, PAPER_WIDTH, LINE_HEIGHT + 5), m_CurrentFormat)
    End Sub

    Sub WriteBig(ByVal input As String)
        Graphics.DrawString(input, m_pBigFont, m_pForeBrush, New RectangleF(x, y, PAPER_WIDTH, LINE_HEIGHT + 5), m_CurrentFormat)
    End Sub

    Sub WriteVeryBig(ByVal input As String)
        Graphics.DrawString(input, m_pVeryBigFont, Brushes.Gray, New RectangleF(x, y, PAPER_WIDTH, LINE_HEIGHT + 5), m_CurrentFormat)
    End Sub

    Sub WriteSmall(ByVal input As String)
        Graphics.DrawString(input, m_pSmallFont, m_pForeBrush, New RectangleF(x, y, PAPER_WIDTH, LINE_HEIGHT), m_CurrentFormat)
    End Sub

    Sub WriteLine(ByVal input As String)
        ' MeasureString returns a Single height, and assigning it to an Integer rounds it. For
        ' example, a measured 15.2 becomes 15, the clamp raises it to 20, and y advances by 20.
        Dim h As Integer = Graphics.MeasureString(input, m_pNormalFont, PAPER_WIDTH).Height
        If h < LINE_HEIGHT Then
            h = LINE_HEIGHT
        End If

        Graphics.DrawString(input, m_pNormalFont, m_pForeBrush, New RectangleF(x, y, PAPER_WIDTH, h), m_CurrentFormat)
        y += h
    End Sub

    Sub WriteLineBold(ByVal input As String)
        ' Measure the String
        Dim h As Integer = Graphics.MeasureString(input, m_pBoldFont, PAPER_WIDTH).Height
        If h < LINE_HEIGHT Then
            h = LINE_HEIGHT
        End If
        ' The rectangle gets h + 5 so descenders are not clipped, but y advances only by h. The
        ' extra 5 units can therefore overlap the next line's rectangle.
        Graphics.DrawString(input, m_pBoldFont, m_pForeBrush, New RectangleF(x, y, PAPER_WIDTH, h + 5), m_CurrentFormat)
        y += h
    End Sub

    Sub WriteLineBig(ByVal input As String)
        Dim h As Integer = Graphics.MeasureString(input, m_pBigFont, PAPER_WIDTH).Height
        If h < LINE_HEIGHT Then
            h = LINE_HEIGHT
        End If
        Graphics.DrawString(input, m_pBigFont, m_pForeBrush, New RectangleF(x, y, PAPER_WIDTH, h + 5), m_CurrentFormat)
        y += h
    End Sub

    Sub WriteLineVeryBig(ByVal input As String)
        Dim h As Integer = Graphics.MeasureString(input, m_pVeryBigFont, PAPER_WIDTH).Height
        If h < LINE_HEIGHT Then
            h = LINE_HEIGHT
        End If
        Graphics.DrawString(input, m_pVeryBigFont, Brushes.Gray, New RectangleF(x, y, PAPER_WIDTH, h + 5), m_CurrentFormat)
        y += h
    End Sub

    Sub WriteLineSmall(ByVal input As String)
        ' The height is measured with the bold font, but the text is drawn in the small font. When
        ' the measured height is below LINE_HEIGHT it becomes LINE_HEIGHT - 3, so with the
        ' defaults a short line advances y by 17, not 20.
        Dim h As Integer = Graphics.MeasureString(input, m_pBoldFont, PAPER_WIDTH).Height
        If h < LINE_HEIGHT Then
            h = LINE_HEIGHT - 3
        End If
        Graphics.DrawString(input, m_pSmallFont, m_pForeBrush, New RectangleF(x, y, PAPER_WIDTH, h + 5), m_CurrentFormat)
        y += h
    End Sub

    Sub NewLine()
        ' This matches the minimum advance of the normal WriteLine methods.
        y += LINE_HEIGHT
    End Sub

    Sub NewLineSmall()
        ' This matches the 17-unit advance that WriteLineSmall gives a short line with the default
        ' LINE_HEIGHT.
        y += LINE_HEIGHT - 3
    End Sub

    ''' <summary>
    ''' Alignment is kept as state, so it stays in force for every later draw until another Set call
    ''' replaces it.
    ''' </summary>
    Sub SetCenterScreen()
        m_CurrentFormat = m_MiddleFormat
    End Sub

    Sub SetLeftScreen()
        m_CurrentFormat = m_NormalFormat
    End Sub

    Sub SetRightScreen()
        m_CurrentFormat = m_RightFormat
    End Sub

    ''' <summary>
    ''' The text is drawn at row y in a column starting at inputX. The bottom edge (y + h) is
    ''' returned instead of being stored, so the caller can draw several columns on one row and then
    ''' advance the cursor to the tallest of them.
    ''' </summary>
    Function WriteAtPositionX(ByVal inputX As Integer, ByVal inputWidth As Integer, ByVal input As String) As Integer
        Dim h As Integer = LINE_HEIGHT

        h = Graphics.MeasureString(input, m_pNormalFont, inputWidth).Height

        If h < LINE_HEIGHT Then
            h = LINE_HEIGHT
        End If

        ' A width of zero makes the draw rectangle span PAPER_WIDTH.
        If inputWidth = 0 Then inputWidth = PAPER_WIDTH

        Graphics.DrawString(input, m_pNormalFont, m_pForeBrush, New RectangleF(inputX, y, inputWidth, h), m_CurrentFormat)

        Return y + h
    End Function

    ''' <summary>
    ''' When wordWrap is False the rectangle stays one LINE_HEIGHT tall, so longer text is clipped.
    ''' When it is True, the height comes from measuring with the normal font at inputWidth. Passing
    ''' Nothing for intFont draws in the normal font.
    ''' </summary>
    Sub WriteAtPositionXY(ByVal posX As Integer, ByVal posY As Integer, ByVal inputWidth As Integer, ByVal input As String, ByVal wordWrap As Boolean, ByVal intFont As Font)
        Dim tmpSize As SizeF
        Dim h As Integer = LINE_HEIGHT
        If wordWrap = True Then
            tmpSize = Graphics.MeasureString(input, m_pNormalFont, inputWidth)
            h = tmpSize.Height
            If h < LINE_HEIGHT Then
                h = LINE_HEIGHT
            End If
        End If
        If Not IsNothing(intFont) Then

            Graphics.DrawString(input, intFont, m_pForeBrush, New RectangleF(posX, posY, inputWidth, h), m_CurrentFormat)

        Else
            Graphics.DrawString(input, m_pNormalFont, m_pForeBrush, New RectangleF(posX, posY, inputWidth, h), m_CurrentFormat)
        End If


    End Sub

    Sub WriteAtPositionXY(ByVal posX As Integer, ByVal posY As Integer, ByVal inputWidth As Integer, ByVal input As String, ByVal wordWrap As Boolean)
        ' This overload always draws in the normal font.
        WriteAtPositionXY(posX, posY, inputWidth, input, wordWrap, Nothing)
    End Sub

    Sub WriteAtPositionXYItalic(ByVal posX As Integer, ByVal posY As Integer, ByVal inputWidth As Integer, ByVal input As String, ByVal wordWrap As Boolean)
        Dim tmpSize As SizeF
        Dim h As Integer = LINE_HEIGHT
        If wordWrap = True Then
            tmpSize = Graphics.MeasureString(input, m_pNormalFont, inputWidth)
            h = tmpSize.Height
            If h < LINE_HEIGHT Then
                h = LINE_HEIGHT
            End If
        End If
        ' An italic copy of the normal font is built on every call and disposed right after
        ' drawing, so no italic font is kept between calls.
        Dim objItalicFont As New Font(m_pNormalFont, FontStyle.Italic)

        Graphics.DrawString(input, objItalicFont, m_pForeBrush, New RectangleF(posX, posY, inputWidth, h), m_CurrentFormat)
        objItalicFont.Dispose()

    End Sub

    Sub WriteLineSmallText(ByVal input As String)
        ' A 7-point font in the normal font's family is created on every call and disposed after
        ' drawing. Its unit is the Font constructor's default.
        Dim tmpFont As Font = New Font(m_pNormalFont.FontFamily, 7)

        ' Measure the String
        Dim h As Integer = Graphics.MeasureString(input, tmpFont, PAPER_WIDTH).Height
        If h < LINE_HEIGHT Then
            h = LINE_HEIGHT
        End If

        Graphics.DrawString(input, tmpFont, m_pForeBrush, New RectangleF(x, y, PAPER_WIDTH, h), m_CurrentFormat)
        tmpFont.Dispose()
        y += h
    End Sub

    Sub WriteLineVerySmallText(ByVal input As String)
        ' This is the same as WriteLineSmallText but at 6.5 points. Short lines still advance by
        ' the full LINE_HEIGHT.
        Dim tmpFont As Font = New Font(m_pNormalFont.FontFamily, 6.5)
        ' Measure the String
        Dim h As Integer = Graphics.MeasureString(input, tmpFont, PAPER_WIDTH).Height
        If h < LINE_HEIGHT Then
            h = LINE_HEIGHT
        End If

        Graphics.DrawString(input, tmpFont, m_pForeBrush, New RectangleF(x, y, PAPER_WIDTH, h), m_CurrentFormat)
        tmpFont.Dispose()
        y += h
    End Sub

    ''' <summary>
    ''' The text is measured only to size the rectangle. The cursor is not moved.
    ''' </summary>
    Sub WriteSmallText(ByVal input As String)
        Dim tmpFont As Font = New Font(m_pNormalFont.FontFamily, 7)
        Dim h As Integer = Graphics.MeasureString(input, tmpFont, PAPER_WIDTH).Height
        If h < LINE_HEIGHT Then
            h = LINE_HEIGHT
        End If

        Graphics.DrawString(input, tmpFont, m_pForeBrush, New RectangleF(x, y, PAPER_WIDTH, h), m_CurrentFormat)
        tmpFont.Dispose()
    End Sub

    ''' <summary>
    ''' These are the cursor coordinates. CurrentX and CurrentY expose them, and the WriteLine
    ''' methods and NewLine methods advance y.
    ''' </summary>
    Private x As Integer
    Private y As Integer
    Private m_pGraphics As Graphics
    Private m_pBoldFont As Drawing.Font
    Private m_pNormalFont As Drawing.Font
    Private m_pSmallFont As Drawing.Font
    Private m_pBigFont As Drawing.Font
    Private m_pVeryBigFont As Drawing.Font


    ''' <summary>
    ''' There are three fixed alignments (Center, Near, Far). m_CurrentFormat always points at one
    ''' of them and is never disposed on its own.
    ''' </summary>
    Private m_MiddleFormat As New StringFormat
    Private m_NormalFormat As New StringFormat
    Private m_RightFormat As New StringFormat
    Private m_CurrentFormat As StringFormat

    Private m_pForeBrush As New SolidBrush(System.Drawing.Color.Black)

    ''' <summary>
    ''' These are public per-instance fields. Changing them alters every rectangle, wrap width and
    ''' cursor advance afterwards. LINE_HEIGHT is a Double, and it is converted when it is stored
    ''' into the Integer h.
    ''' </summary>
    Public LINE_HEIGHT As Double = 20
    Public PAPER_WIDTH As Integer = 275

End Class
