' Stand-in for the pie chart control library (not served by any registry here): draws the slices
' of its Values with their Colors, Texts and displacements, and shows the ToolTips on hover.
Imports System.Drawing.Drawing2D

Namespace System.Drawing.PieChart
    ''' <summary>
    ''' Draws only the positive Values, each as a slice whose sweep is its share of their sum times
    ''' 360 degrees, laid end to end from InitialAngle. For example, Values {1, 0, 3} give sweeps of
    ''' 90 and 270 degrees, and the zero is skipped. When no value is positive, nothing is drawn and
    ''' FindSlice gives -1. Colors, Texts and SliceRelativeDisplacements are read by the value's
    ''' index, falling back to gray, no label and no shift where an array is shorter. OnPaint and
    ''' FindSlice rebuild the same PieBounds and SliceRect geometry, so a hit test follows the
    ''' displaced slices. OnMouseMove resets the tooltip only when the slice under the pointer
    ''' changes.
    ''' </summary>
    Public Enum ShadowStyle
        NoShadow
        GradualShadow
    End Enum

    Public Enum EdgeColorType
        SystemColor
        EnhancedContrast
        Contrast
    End Enum

    Public Class PieChartControl
        Inherits Control

        Private m_adValues() As Decimal = {}
        Private m_acolColors() As Color = {}
        Private m_asTexts() As String = {}
        Private m_asToolTips() As String = {}
        Private m_asngDisplacements() As Single = {}
        Private ReadOnly m_oToolTip As New ToolTip
        Private m_iToolTipSlice As Integer = -1

        Public Sub New()
            MyBase.New()
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.SupportsTransparentBackColor, True)
        End Sub

        Public Property InitialAngle As Single
        Public Property FitChart As Boolean
        Public Property ShadowStyle As ShadowStyle = ShadowStyle.NoShadow
        Public Property EdgeColorType As EdgeColorType = EdgeColorType.SystemColor
        Public Property EdgeLineWidth As Single = 1
        Public Property SliceRelativeHeight As Single
        Public Property LeftMargin As Single
        Public Property RightMargin As Single
        Public Property TopMargin As Single
        Public Property BottomMargin As Single
        Public Property BorderStyle As BorderStyle

        Public Property Values As Decimal()
            Get
                Return m_adValues
            End Get
            Set(ByVal value As Decimal())
                m_adValues = If(value, New Decimal() {})
                Invalidate()
            End Set
        End Property

        Public Property Colors As Color()
            Get
                Return m_acolColors
            End Get
            Set(ByVal value As Color())
                m_acolColors = If(value, New Color() {})
                Invalidate()
            End Set
        End Property

        Public Property Texts As String()
            Get
                Return m_asTexts
            End Get
            Set(ByVal value As String())
                m_asTexts = If(value, New String() {})
                Invalidate()
            End Set
        End Property

        Public Property ToolTips As String()
            Get
                Return m_asToolTips
            End Get
            Set(ByVal value As String())
                m_asToolTips = If(value, New String() {})
            End Set
        End Property

        Public Property SliceRelativeDisplacements As Single()
            Get
                Return m_asngDisplacements
            End Get
            Set(ByVal value As Single())
                m_asngDisplacements = If(value, New Single() {})
                Invalidate()
            End Set
        End Property

        Private Function Total() As Decimal
            Return m_adValues.Where(Function(d) d > 0).Sum()
        End Function

        ''' <summary>The pie's bounding box, inside the margins and leaving room for displacement and height.</summary>
        Private Function PieBounds() As RectangleF
            Dim sngMaxDisp As Single = If(m_asngDisplacements.Length = 0, 0, m_asngDisplacements.Max)
            Dim rc As New RectangleF(LeftMargin, TopMargin, Width - LeftMargin - RightMargin, Height - TopMargin - BottomMargin)
            Dim sngWidth As Single = rc.Width / (1 + sngMaxDisp)
            Dim sngHeight As Single = rc.Height / (1 + sngMaxDisp) / (1 + SliceRelativeHeight)
            If Not FitChart Then
                sngWidth = Math.Min(sngWidth, sngHeight)
                sngHeight = sngWidth
            End If
            Return New RectangleF(rc.X + (rc.Width - sngWidth) / 2, rc.Y + (rc.Height - sngHeight * (1 + SliceRelativeHeight)) / 2, Math.Max(1, sngWidth), Math.Max(1, sngHeight))
        End Function

        Private Iterator Function Slices() As IEnumerable(Of Tuple(Of Integer, Single, Single))
            Dim decTotal As Decimal = Total()
            If decTotal <= 0 Then Return
            Dim sngAngle As Single = InitialAngle
            For i As Integer = 0 To m_adValues.Length - 1
                If m_adValues(i) <= 0 Then Continue For
                Dim sngSweep As Single = CSng(m_adValues(i) / decTotal * 360)
                Yield Tuple.Create(i, sngAngle, sngSweep)
                sngAngle += sngSweep
            Next
        End Function

        Private Function SliceRect(ByVal rcPie As RectangleF, ByVal i As Integer, ByVal sngStart As Single, ByVal sngSweep As Single) As RectangleF
            Dim sngDisp As Single = If(i < m_asngDisplacements.Length, m_asngDisplacements(i), 0)
            Dim dMid As Double = (sngStart + sngSweep / 2) * Math.PI / 180
            rcPie.Offset(CSng(Math.Cos(dMid) * sngDisp * rcPie.Width / 2), CSng(Math.Sin(dMid) * sngDisp * rcPie.Height / 2))
            Return rcPie
        End Function

        Private Function ColorOf(ByVal i As Integer) As Color
            If i < m_acolColors.Length Then Return m_acolColors(i)
            Return Color.Gray
        End Function

        Private Function EdgeColorOf(ByVal colSurface As Color) As Color
            If EdgeColorType = EdgeColorType.SystemColor Then Return SystemColors.WindowText
            Return ControlPaint.Dark(colSurface)
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim rcPie As RectangleF = PieBounds()
            Dim sngDepth As Single = rcPie.Height * SliceRelativeHeight
            e.Graphics.SmoothingMode = SmoothingMode.AntiAlias

            ' The sides first, one layer a pixel, darker where the shadow asks for it.
            If sngDepth >= 1 Then
                For iLayer As Integer = CInt(sngDepth) To 1 Step -1
                    For Each oSlice In Slices()
                        Dim colSide As Color = ColorOf(oSlice.Item1)
                        If ShadowStyle = ShadowStyle.GradualShadow Then colSide = ControlPaint.Dark(colSide, CSng(iLayer / sngDepth / 2))
                        Dim rc As RectangleF = SliceRect(rcPie, oSlice.Item1, oSlice.Item2, oSlice.Item3)
                        rc.Offset(0, iLayer)
                        Using oBrush As New SolidBrush(colSide)
                            e.Graphics.FillPie(oBrush, rc.X, rc.Y, rc.Width, rc.Height, oSlice.Item2, oSlice.Item3)
                        End Using
                    Next
                Next
            End If

            For Each oSlice In Slices()
                Dim rc As RectangleF = SliceRect(rcPie, oSlice.Item1, oSlice.Item2, oSlice.Item3)
                Dim colSurface As Color = ColorOf(oSlice.Item1)
                Using oBrush As New SolidBrush(colSurface)
                    e.Graphics.FillPie(oBrush, rc.X, rc.Y, rc.Width, rc.Height, oSlice.Item2, oSlice.Item3)
                End Using
                Using oPen As New Pen(EdgeColorOf(colSurface), EdgeLineWidth)
                    e.Graphics.DrawPie(oPen, rc.X, rc.Y, rc.Width, rc.Height, oSlice.Item2, oSlice.Item3)
                End Using
                If oSlice.Item1 < m_asTexts.Length AndAlso Not String.IsNullOrEmpty(m_asTexts(oSlice.Item1)) Then
                    Dim dMid As Double = (oSlice.Item2 + oSlice.Item3 / 2) * Math.PI / 180
                    Dim ptText As New PointF(CSng(rc.X + rc.Width / 2 + Math.Cos(dMid) * rc.Width / 3), CSng(rc.Y + rc.Height / 2 + Math.Sin(dMid) * rc.Height / 3))
                    Dim szText As SizeF = e.Graphics.MeasureString(m_asTexts(oSlice.Item1), Font)
                    e.Graphics.DrawString(m_asTexts(oSlice.Item1), Font, Brushes.Black, ptText.X - szText.Width / 2, ptText.Y - szText.Height / 2)
                End If
            Next
        End Sub

        ''' <summary>The slice under a point, or -1.</summary>
        Public Function FindSlice(ByVal pt As Point) As Integer
            Dim rcPie As RectangleF = PieBounds()
            For Each oSlice In Slices()
                Dim rc As RectangleF = SliceRect(rcPie, oSlice.Item1, oSlice.Item2, oSlice.Item3)
                Dim dx As Double = (pt.X - (rc.X + rc.Width / 2)) / (rc.Width / 2)
                Dim dy As Double = (pt.Y - (rc.Y + rc.Height / 2)) / (rc.Height / 2)
                If dx * dx + dy * dy > 1 Then Continue For
                Dim dAngle As Double = (Math.Atan2(dy * rc.Height, dx * rc.Width) * 180 / Math.PI - oSlice.Item2) Mod 360
                If dAngle < 0 Then dAngle += 360
                If dAngle <= oSlice.Item3 Then Return oSlice.Item1
            Next
            Return -1
        End Function

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            Dim iSlice As Integer = FindSlice(e.Location)
            If iSlice = m_iToolTipSlice Then Exit Sub
            m_iToolTipSlice = iSlice
            m_oToolTip.SetToolTip(Me, If(iSlice >= 0 AndAlso iSlice < m_asToolTips.Length, m_asToolTips(iSlice), ""))
        End Sub
    End Class
End Namespace
