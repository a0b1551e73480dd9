' Stand-in for the ComponentFactory Krypton toolkit (not served by any registry here): the
' panels, labels, buttons, link label, border edge and palette that the forms use, drawn with
' plain Windows Forms controls.
Namespace ComponentFactory.Krypton.Toolkit
    Public Enum PaletteMode
        [Global]
        Office2007Silver
        Custom
    End Enum

    Public Enum PaletteBackStyle
        PanelClient = 0
        PanelStandalone
        GridBackgroundList
    End Enum

    Public Enum LabelStyle
        NormalControl = 0
        TitleControl = 1
    End Enum

    Public Enum PaletteRelativeAlign
        Inherit = -1
        Near = 0
        Center
        Far
    End Enum

    ''' <summary>The base look that the forms name. The controls keep it but read nothing from it: they draw with the fixed colours of BackColorOf.</summary>
    Public Class KryptonPalette
        Inherits System.ComponentModel.Component
        Public Property BasePaletteMode As PaletteMode = PaletteMode.Office2007Silver

        Public Sub New(ByVal oContainer As System.ComponentModel.IContainer)
            oContainer.Add(Me)
        End Sub

        Friend Shared Function BackColorOf(ByVal eStyle As PaletteBackStyle) As Color
            Select Case eStyle
                Case PaletteBackStyle.GridBackgroundList
                    Return SystemColors.Window
                Case PaletteBackStyle.PanelStandalone
                    Return Color.FromArgb(233, 236, 240)
                Case Else
                    Return Color.FromArgb(221, 225, 232)
            End Select
        End Function
    End Class

    Public Class PaletteContentText
        Public Property TextH As PaletteRelativeAlign = PaletteRelativeAlign.Inherit
        Public Property TextV As PaletteRelativeAlign = PaletteRelativeAlign.Inherit
    End Class

    Public Class PaletteContentState
        Public ReadOnly Property ShortText As New PaletteContentText
        Public ReadOnly Property LongText As New PaletteContentText
    End Class

    Public Class ButtonImageStates
        Public Property ImageCheckedNormal As Image
        Public Property ImageCheckedPressed As Image
        Public Property ImageCheckedTracking As Image
    End Class

    ''' <summary>Text, extra text and image of a control; each change redraws its owner.</summary>
    Public Class ContentValues
        Private ReadOnly m_oShow As Action
        Private m_sText As String = ""
        Private m_sExtraText As String = ""
        Private m_oImage As Image

        ''' <summary>oShow redraws the owner with the new values.</summary>
        Friend Sub New(ByVal oShow As Action)
            m_oShow = oShow
        End Sub

        Public Property Text As String
            Get
                Return m_sText
            End Get
            Set(ByVal value As String)
                m_sText = If(value, "")
                Changed()
            End Set
        End Property

        Public Property ExtraText As String
            Get
                Return m_sExtraText
            End Get
            Set(ByVal value As String)
                m_sExtraText = If(value, "")
                Changed()
            End Set
        End Property

        Public Property Image As Image
            Get
                Return m_oImage
            End Get
            Set(ByVal value As Image)
                m_oImage = value
                Changed()
            End Set
        End Property

        ''' <summary>
        ''' Kept but never drawn in this stub; in Krypton these images replace the normal image
        ''' while the control is checked.
        ''' </summary>
        Public ReadOnly Property ImageStates As New ButtonImageStates

        Friend ReadOnly Property Display As String
            Get
                If m_sExtraText = "" Then Return m_sText
                Return m_sText & " " & m_sExtraText
            End Get
        End Property

        Private Sub Changed()
            m_oShow()
        End Sub
    End Class

    Public Class KryptonPanel
        Inherits Panel
        Implements System.ComponentModel.ISupportInitialize
        Private m_ePanelBackStyle As PaletteBackStyle = PaletteBackStyle.PanelClient

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
            Me.SuspendLayout()
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
            Me.ResumeLayout()
        End Sub

        Public Sub New()
            MyBase.New()
            Me.BackColor = KryptonPalette.BackColorOf(m_ePanelBackStyle)
        End Sub

        Public Property Palette As KryptonPalette
        ''' <summary>
        ''' Palette and PaletteMode are only stored by the controls in this stub. In Krypton they
        ''' choose the palette that the control is drawn with.
        ''' </summary>
        Public Property PaletteMode As PaletteMode = PaletteMode.Global

        Public Property PanelBackStyle As PaletteBackStyle
            Get
                Return m_ePanelBackStyle
            End Get
            Set(ByVal value As PaletteBackStyle)
                m_ePanelBackStyle = value
                ' The back colour is set from the style only when the style changes. In Krypton
                ' the palette paints the background, so a palette change alters it, which never
                ' happens here.
                Me.BackColor = KryptonPalette.BackColorOf(value)
            End Set
        End Property
    End Class

    ''' <summary>A one-pixel line along the edge of its container.</summary>
    Public Class KryptonBorderEdge
        Inherits Control

        Public Sub New()
            MyBase.New()
            Me.BackColor = Color.FromArgb(160, 170, 185)
        End Sub

        Public Property Palette As KryptonPalette
        Public Property PaletteMode As PaletteMode = PaletteMode.Global
        Public Property DirtyPaletteCounter As Integer
    End Class

    Public Class KryptonButton
        Inherits Button

        Public Sub New()
            MyBase.New()
            Me.Values = New ContentValues(AddressOf ShowValues)
            Me.TextImageRelation = TextImageRelation.ImageBeforeText
        End Sub

        Public ReadOnly Property Values As ContentValues
        Public Property Palette As KryptonPalette
        Public Property PaletteMode As PaletteMode = PaletteMode.Global
        Public Property DirtyPaletteCounter As Integer

        Public Overrides Property Text As String
            Get
                If IsNothing(Values) Then Return MyBase.Text
                Return Values.Text
            End Get
            Set(ByVal value As String)
                If IsNothing(Values) Then
                    MyBase.Text = value
                Else
                    Values.Text = value
                End If
            End Set
        End Property

        Friend Sub ShowValues()
            ' The text and extra text are joined with a space into one button caption. In Krypton
            ' the extra text is drawn as separate content beside the main text.
            MyBase.Text = Values.Display
            Me.Image = Values.Image
        End Sub
    End Class

    Public Class KryptonLinkLabel
        Inherits LinkLabel

        Public Sub New()
            MyBase.New()
            Me.Values = New ContentValues(AddressOf ShowValues)
        End Sub

        Public ReadOnly Property Values As ContentValues

        Friend Sub ShowValues()
            Me.Text = Values.Display
        End Sub
    End Class

    ''' <summary>Draws its image, then its text, then its extra text, placed by the alignments.</summary>
    Public Class KryptonLabel
        Inherits Control
        Private m_eLabelStyle As LabelStyle = LabelStyle.NormalControl

        Public Sub New()
            MyBase.New()
            Me.Values = New ContentValues(AddressOf ShowValues)
            Me.SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            Me.BackColor = Color.Transparent
            Me.AutoSize = True
        End Sub

        Public ReadOnly Property Values As ContentValues
        Public ReadOnly Property StateCommon As New PaletteContentState
        Public ReadOnly Property StateNormal As New PaletteContentState
        Public Property Palette As KryptonPalette
        Public Property PaletteMode As PaletteMode = PaletteMode.Global
        Public Property DirtyPaletteCounter As Integer

        Public Property LabelStyle As LabelStyle
            Get
                Return m_eLabelStyle
            End Get
            Set(ByVal value As LabelStyle)
                m_eLabelStyle = value
                If value = LabelStyle.TitleControl Then
                    ' The title font here is a fixed 12-point bold of the default family; in
                    ' Krypton the title style takes its font from the palette.
                    Me.Font = New Font(Control.DefaultFont.FontFamily, 12.0!, FontStyle.Bold)
                Else
                    Me.ResetFont()
                End If
                ShowValues()
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                If IsNothing(Values) Then Return MyBase.Text
                Return Values.Text
            End Get
            Set(ByVal value As String)
                If IsNothing(Values) Then
                    MyBase.Text = value
                Else
                    Values.Text = value
                End If
            End Set
        End Property

        Friend Sub ShowValues()
            If Me.AutoSize AndAlso Me.Dock = DockStyle.None Then Me.Size = GetPreferredSize(Size.Empty)
            Me.Invalidate()
        End Sub

        Public Overrides Function GetPreferredSize(ByVal proposedSize As Size) As Size
            Dim szText As Size = TextRenderer.MeasureText(Values.Display, Me.Font)
            Dim iImage As Integer = If(IsNothing(Values.Image), 0, Values.Image.Width + 2)
            Dim iHeight As Integer = Math.Max(szText.Height, If(IsNothing(Values.Image), 0, Values.Image.Height))
            Return New Size(szText.Width + iImage + 4, iHeight + 4)
        End Function

        Private Shared Function Align(ByVal eAlign As PaletteRelativeAlign, ByVal eCommon As PaletteRelativeAlign, ByVal iSpace As Integer, ByVal iSize As Integer) As Integer
            If eAlign = PaletteRelativeAlign.Inherit Then eAlign = eCommon
            Select Case eAlign
                Case PaletteRelativeAlign.Center
                    Return Math.Max(0, (iSpace - iSize) \ 2)
                Case PaletteRelativeAlign.Far
                    Return Math.Max(0, iSpace - iSize)
                Case Else
                    Return 0
            End Select
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            ' Of the state objects, this stub reads only the TextH and TextV alignments of
            ' ShortText and the TextV alignment of LongText. Krypton applies every palette value
            ' they carry, such as colours and fonts.
            Dim szText As Size = TextRenderer.MeasureText(Values.Text, Me.Font)
            Dim szExtra As Size = If(Values.ExtraText = "", Size.Empty, TextRenderer.MeasureText(Values.ExtraText, Me.Font))
            Dim szImage As Size = If(IsNothing(Values.Image), Size.Empty, Values.Image.Size)
            Dim iWidth As Integer = szImage.Width + If(szImage.IsEmpty, 0, 2) + szText.Width + szExtra.Width
            Dim iLeft As Integer = 2 + Align(StateNormal.ShortText.TextH, StateCommon.ShortText.TextH, Me.Width - 4, iWidth)
            Dim iInnerHeight As Integer = Me.Height - 4

            If Not IsNothing(Values.Image) Then
                e.Graphics.DrawImage(Values.Image, iLeft, 2 + Align(StateNormal.ShortText.TextV, StateCommon.ShortText.TextV, iInnerHeight, szImage.Height), szImage.Width, szImage.Height)
                iLeft += szImage.Width + 2
            End If
            Dim iTextTop As Integer = 2 + Align(StateNormal.ShortText.TextV, StateCommon.ShortText.TextV, iInnerHeight, szText.Height)
            Dim rcText As New Rectangle(iLeft, iTextTop, Me.Width - iLeft, Me.Height - iTextTop)
            TextRenderer.DrawText(e.Graphics, Values.Text, Me.Font, rcText, Me.ForeColor, TextFormatFlags.WordBreak Or TextFormatFlags.NoPrefix)
            If Values.ExtraText <> "" Then
                Dim iTop As Integer = 2 + Align(StateNormal.LongText.TextV, StateCommon.LongText.TextV, iInnerHeight, szExtra.Height)
                TextRenderer.DrawText(e.Graphics, Values.ExtraText, Me.Font, New Point(iLeft + szText.Width, iTop), Me.ForeColor)
            End If
        End Sub
    End Class
End Namespace
