' Turns several user controls and a NumericUpDown into ToolStrip items, so that forms can place
' them on a StatusStrip or a ToolStrip. Each class hands a new instance of its control to the
' ToolStripControlHost constructor. Its properties then cast the base Control property back to
' that concrete type and forward every get and set unchanged, so the items keep no state of their
' own. The first three status classes draw a sunken 3D border over themselves after the base
' paint, and all four status classes share a 1,3,1,2 margin. ToolStrip_nud re-raises the box's
' ValueChanged as its own parameterless event.
Imports System.Windows.Forms.Design
''' <summary>
''' DebuggerStepThrough makes the debugger skip over these members, and the designer offers this
''' item only on a StatusStrip; each cast below relies on Control being the uc_StatusLabel_X0
''' created in New.
''' </summary>
<ToolboxBitmap("D:\ikony\SSL_X0.ico")> <System.Diagnostics.DebuggerStepThrough()> _
<ToolStripItemDesignerAvailability(ToolStripItemDesignerAvailability.StatusStrip)> _
Public Class StatusLabel_X0
    Inherits ToolStripControlHost

    Sub New()
        MyBase.New(New uc_StatusLabel_X0())
    End Sub

    ''' <summary>
    ''' Overriding Text routes the item's text to the hosted control, so the item and the control
    ''' never hold two different values.
    ''' </summary>
    Public Overrides Property Text() As String
        Get
            Return CType(Control, uc_StatusLabel_X0).Text
        End Get
        Set(ByVal Value As String)
            CType(Control, uc_StatusLabel_X0).Text = Value
        End Set
    End Property

    Public Property Ikonka() As Image
        Get
            Return CType(Control, uc_StatusLabel_X0).Image
        End Get
        Set(ByVal Value As Image)
            CType(Control, uc_StatusLabel_X0).Image = Value
        End Set
    End Property

    ''' <summary>
    ''' Because this is Overloads rather than Overrides, code holding the item as a plain
    ''' ToolStripItem reaches the base ToolTipText, not the hosted control's.
    ''' </summary>
    Public Overloads Property ToolTipText() As String
        Get
            Return CType(Control, uc_StatusLabel_X0).ToolTipText
        End Get
        Set(ByVal Value As String)
            CType(Control, uc_StatusLabel_X0).ToolTipText = Value
        End Set
    End Property

    ''' <summary>
    ''' The base paint runs first so the border lands on top; the rectangle covers the item's whole
    ''' client area from its own origin, 60 by 26 at the default size.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        ControlPaint.DrawBorder3D(e.Graphics, New Rectangle(Point.Empty, Size), Border3DStyle.SunkenOuter)
    End Sub

    ''' <summary>
    ''' Leaves 1 pixel left and right, 3 above and 2 below the item inside the strip.
    ''' </summary>
    Protected Overrides ReadOnly Property DefaultMargin() As Padding
        Get
            Return New Padding(1, 3, 1, 2)
        End Get
    End Property

    ''' <summary>
    ''' Used only until layout or the designer assigns another size.
    ''' </summary>
    Protected Overrides ReadOnly Property DefaultSize() As System.Drawing.Size
        Get
            Return New System.Drawing.Size(60, 26)
        End Get
    End Property
End Class


''' <summary>
''' Same shell as StatusLabel_X0, but it forwards Text_H and Text_L instead of Text, so the item's
''' inherited Text stays separate from the hosted control.
''' </summary>
<ToolboxBitmap("D:\ikony\SSL_X1.ico")> <System.Diagnostics.DebuggerStepThrough()> _
<ToolStripItemDesignerAvailability(ToolStripItemDesignerAvailability.StatusStrip)> _
Public Class StatusLabel_X1
    Inherits ToolStripControlHost

    Sub New()
        MyBase.New(New uc_StatusLabel_X1)
    End Sub

    Public Property Text_H() As String
        Get
            Return CType(Control, uc_StatusLabel_X1).Text_H
        End Get
        Set(ByVal Value As String)
            CType(Control, uc_StatusLabel_X1).Text_H = Value
        End Set
    End Property

    Public Property Text_L() As String
        Get
            Return CType(Control, uc_StatusLabel_X1).Text_L
        End Get
        Set(ByVal Value As String)
            CType(Control, uc_StatusLabel_X1).Text_L = Value
        End Set
    End Property

    Public Property Ikonka() As Image
        Get
            Return CType(Control, uc_StatusLabel_X1).Image
        End Get
        Set(ByVal Value As Image)
            CType(Control, uc_StatusLabel_X1).Image = Value
        End Set
    End Property

    Public Overloads Property ToolTipText() As String
        Get
            Return CType(Control, uc_StatusLabel_X1).ToolTipText
        End Get
        Set(ByVal Value As String)
            CType(Control, uc_StatusLabel_X1).ToolTipText = Value
        End Set
    End Property

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        ControlPaint.DrawBorder3D(e.Graphics, New Rectangle(Point.Empty, Size), Border3DStyle.SunkenOuter)
    End Sub

    Protected Overrides ReadOnly Property DefaultMargin() As Padding
        Get
            Return New Padding(1, 3, 1, 2)
        End Get
    End Property

    Protected Overrides ReadOnly Property DefaultSize() As System.Drawing.Size
        Get
            Return New System.Drawing.Size(60, 26)
        End Get
    End Property
End Class


''' <summary>
''' Like StatusLabel_X1, with a third forwarded string, Text_M.
''' </summary>
<ToolboxBitmap("D:\ikony\SSL_X2.ico")> <System.Diagnostics.DebuggerStepThrough()> _
<ToolStripItemDesignerAvailability(ToolStripItemDesignerAvailability.StatusStrip)> _
Public Class StatusLabel_X2
    Inherits ToolStripControlHost

    Sub New()
        MyBase.New(New uc_StatusLabel_X2)
    End Sub

    Public Property Text_H() As String
        Get
            Return CType(Control, uc_StatusLabel_X2).Text_H
        End Get
        Set(ByVal Value As String)
            CType(Control, uc_StatusLabel_X2).Text_H = Value
        End Set
    End Property

    Public Property Text_M() As String
        Get
            Return CType(Control, uc_StatusLabel_X2).Text_M
        End Get
        Set(ByVal Value As String)
            CType(Control, uc_StatusLabel_X2).Text_M = Value
        End Set
    End Property

    Public Property Text_L() As String
        Get
            Return CType(Control, uc_StatusLabel_X2).Text_L
        End Get
        Set(ByVal Value As String)
            CType(Control, uc_StatusLabel_X2).Text_L = Value
        End Set
    End Property

    Public Property Ikonka() As Image
        Get
            Return CType(Control, uc_StatusLabel_X2).Image
        End Get
        Set(ByVal Value As Image)
            CType(Control, uc_StatusLabel_X2).Image = Value
        End Set
    End Property

    Public Overloads Property ToolTipText() As String
        Get
            Return CType(Control, uc_StatusLabel_X2).ToolTipText
        End Get
        Set(ByVal Value As String)
            CType(Control, uc_StatusLabel_X2).ToolTipText = Value
        End Set
    End Property

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        ControlPaint.DrawBorder3D(e.Graphics, New Rectangle(Point.Empty, Size), Border3DStyle.SunkenOuter)
    End Sub
    Protected Overrides ReadOnly Property DefaultMargin() As Padding
        Get
            Return New Padding(1, 3, 1, 2)
        End Get
    End Property

    Protected Overrides ReadOnly Property DefaultSize() As System.Drawing.Size
        Get
            Return New System.Drawing.Size(60, 26)
        End Get
    End Property
End Class


''' <summary>
''' Unlike the other status items it has no DebuggerStepThrough and no OnPaint override, so it draws
''' no border of its own and its default width is 150.
''' </summary>
<ToolboxBitmap("D:\ikony\SSL_Xc.ico")> _
<ToolStripItemDesignerAvailability(ToolStripItemDesignerAvailability.StatusStrip)> _
Public Class StatusLabel_Xc
    Inherits ToolStripControlHost

    Sub New()
        MyBase.New(New uc_StatusLabel_Xc)
        ' Mono aligns the control only when the item moves: centred while "Nepřipojeno" was shown, it
        ' stayed off its item once the text widened it again.
        ControlAlign = ContentAlignment.MiddleLeft
    End Sub

    Public Overrides Property Text() As String
        Get
            Return CType(Control, uc_StatusLabel_Xc).Text
        End Get
        Set(ByVal Value As String)
            CType(Control, uc_StatusLabel_Xc).Text = Value
        End Set
    End Property

    Public Property Connected() As Boolean
        Get
            Return CType(Control, uc_StatusLabel_Xc).Connected
        End Get
        Set(ByVal Value As Boolean)
            CType(Control, uc_StatusLabel_Xc).Connected = Value
        End Set
    End Property

    Public Property Maximum() As Integer
        Get
            Return CType(Control, uc_StatusLabel_Xc).Maximum
        End Get
        Set(ByVal Value As Integer)
            CType(Control, uc_StatusLabel_Xc).Maximum = Value
        End Set
    End Property

    Public Property Value() As Integer
        Get
            Return CType(Control, uc_StatusLabel_Xc).Value
        End Get
        Set(ByVal Value As Integer)
            CType(Control, uc_StatusLabel_Xc).Value = Value
        End Set
    End Property

    ''' <summary>
    ''' How far a step moves Value, and what happens at Maximum, is decided by the hosted control.
    ''' </summary>
    Public Sub PerformStep()
        CType(Control, uc_StatusLabel_Xc).PerformStep()
    End Sub

    Public Overloads Property ToolTipText() As String
        Get
            Return CType(Control, uc_StatusLabel_Xc).ToolTipText
        End Get
        Set(ByVal Value As String)
            CType(Control, uc_StatusLabel_Xc).ToolTipText = Value
        End Set
    End Property

    Protected Overrides ReadOnly Property DefaultMargin() As Padding
        Get
            Return New Padding(1, 3, 1, 2)
        End Get
    End Property

    Protected Overrides ReadOnly Property DefaultSize() As System.Drawing.Size
        Get
            Return New System.Drawing.Size(150, 26)
        End Get
    End Property
End Class

''' <summary>
''' Hosts a plain NumericUpDown for an ordinary ToolStrip and exposes its Decimal members as
''' Integer.
''' </summary>
<ToolStripItemDesignerAvailability(ToolStripItemDesignerAvailability.ToolStrip)> _
Public Class ToolStrip_nud
    Inherits ToolStripControlHost

    ''' <summary>
    ''' WithEvents lets the Handles clause below subscribe to the same instance that the base class
    ''' hosts.
    ''' </summary>
    Private WithEvents ts_nud As NumericUpDown

    Public Event ValueChanged()

    Sub New()
        MyBase.New(New NumericUpDown)
        ' The field can only be filled after MyBase.New has taken the new box, and the
        ' ValueChanged handler is attached at this assignment.
        ts_nud = CType(Control, NumericUpDown)
        ts_nud.TextAlign = HorizontalAlignment.Right
        ' Each arrow click moves the value by 100; with NumericUpDown's default range of 0 to 100,
        ' one click up from 0 lands straight on 100.
        ts_nud.Increment = 100
        ' Mono sizes the hosted box to its preferred width (about 20 pixels), not the item's size.
        ts_nud.MinimumSize = New System.Drawing.Size(60, 0)
    End Sub

    ''' <summary>
    ''' The Decimal value is converted implicitly, with banker's rounding if DecimalPlaces is ever
    ''' raised (2.5 gives 2); setting a number outside Minimum..Maximum throws
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Public Property Value() As Integer
        Get
            Return ts_nud.Value
        End Get
        Set(ByVal Value As Integer)
            ts_nud.Value = Value
        End Set
    End Property

    ''' <summary>
    ''' If the new Maximum is below the current value, NumericUpDown pulls the value down to it,
    ''' which also fires ValueChanged.
    ''' </summary>
    Public Property Maximum() As Integer
        Get
            Return ts_nud.Maximum
        End Get
        Set(ByVal Value As Integer)
            ts_nud.Maximum = Value
        End Set
    End Property

    Public Property Minimum() As Integer
        Get
            Return ts_nud.Minimum
        End Get
        Set(ByVal Value As Integer)
            ts_nud.Minimum = Value
        End Set
    End Property

    ''' <summary>
    ''' Matches the 60-pixel MinimumSize set in New.
    ''' </summary>
    Protected Overrides ReadOnly Property DefaultSize() As System.Drawing.Size
        Get
            Return New System.Drawing.Size(60, 26)
        End Get
    End Property

    ''' <summary>
    ''' Fires for typed, arrow and programmatic changes alike, including those made through Value,
    ''' Maximum or Minimum, and passes neither the sender nor the new value.
    ''' </summary>
    Private Sub ts_nud_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ts_nud.ValueChanged
        RaiseEvent ValueChanged()
    End Sub
End Class
