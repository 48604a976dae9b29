''' <summary>
''' Ovládací prvky, které hostují položky StatusLabel_X0/X1/X2/Xc v liště stavu: ikonka a jeden,
''' dva nebo tři texty ve dvou řádcích; uc_StatusLabel_Xc ukazuje stav připojení a průběh čtení.
''' </summary>
Public Class uc_StatusLabel_X0
    Inherits UserControl

    Protected ReadOnly pb_Ikonka As New PictureBox With {.Dock = DockStyle.Left, .Width = 20, .SizeMode = PictureBoxSizeMode.CenterImage}
    Protected ReadOnly Texty As Label()
    Private ReadOnly tt_Popis As New ToolTip

    Sub New()
        Me.New(1)
    End Sub

    Protected Sub New(ByVal Počet_textů As Integer)
        ' Texty holds one label per text row; the subclasses pass 1 or 2.
        ReDim Texty(Počet_textů - 1)
        ' Adding the labels from last to first makes Texty(0) the top row, since docking starts at
        ' the back of the z-order, where the most recently added control sits.
        For i = Počet_textů - 1 To 0 Step -1
            ' Rows split the 26 px height by integer division: one row gets 26 px, two rows get 13
            ' px each.
            Texty(i) = New Label With {.Dock = DockStyle.Top, .AutoSize = False, .Height = 26 \ Počet_textů, .TextAlign = ContentAlignment.MiddleLeft}
            If Počet_textů > 1 Then Texty(i).Font = New Font(Font.FontFamily, 6.75F)
            Controls.Add(Texty(i))
        Next
        ' The icon is added last, so it is docked first and runs the full height on the left, with
        ' the rows to its right.
        Controls.Add(pb_Ikonka)
        Size = New Size(60, 26)
    End Sub

    Public Overrides Property Text() As String
        Get
            Return Texty(0).Text
        End Get
        Set(ByVal Value As String)
            Nastav_text(0, Value)
        End Set
    End Property

    Public Property Image() As Image
        Get
            Return pb_Ikonka.Image
        End Get
        Set(ByVal Value As Image)
            pb_Ikonka.Image = Value
        End Set
    End Property

    Public Property ToolTipText() As String
        Get
            Return tt_Popis.GetToolTip(Me)
        End Get
        Set(ByVal Value As String)
            ' The tooltip is set on each child as well, because the children cover the whole
            ' surface. Controls added after this call do not get it.
            tt_Popis.SetToolTip(Me, Value)
            For Each c As Control In Controls
                tt_Popis.SetToolTip(c, Value)
            Next
        End Set
    End Property

    ''' <summary>Položka lišty stavu přebírá šířku prvku.</summary>
    Public Overrides Function GetPreferredSize(ByVal proposedSize As Size) As Size
        ' proposedSize is ignored, so the hosting item takes the width that Nastav_text computed.
        Return Size
    End Function

    ''' <summary>Nastaví text a rozšíří prvek tak, aby se do něj vešel nejdelší text.</summary>
    Protected Sub Nastav_text(ByVal Index As Integer, ByVal Value As String)
        Texty(Index).Text = Value
        Dim Šířka As Integer = 0
        For Each l As Label In Texty
            Šířka = Math.Max(Šířka, TextRenderer.MeasureText(l.Text, l.Font).Width)
        Next
        ' The width is the widest row plus the 20 px icon plus 4, never less than 60. For example,
        ' a widest text of 50 px gives 74.
        Width = Math.Max(60, Šířka + pb_Ikonka.Width + 4)
        ' Parent is laid out again so the strip moves its items to fit the new width.
        If Parent IsNot Nothing Then Parent.PerformLayout()
    End Sub
End Class

Public Class uc_StatusLabel_X1
    Inherits uc_StatusLabel_X0

    Sub New()
        MyBase.New(2)
    End Sub

    Public Property Text_H() As String
        Get
            Return Texty(0).Text
        End Get
        Set(ByVal Value As String)
            Nastav_text(0, Value)
        End Set
    End Property

    Public Property Text_L() As String
        Get
            Return Texty(1).Text
        End Get
        Set(ByVal Value As String)
            Nastav_text(1, Value)
        End Set
    End Property
End Class

Public Class uc_StatusLabel_X2
    Inherits uc_StatusLabel_X1

    ' Tři řádky by se do výšky lišty nevešly: Text_M a Text_L sdílejí druhý řádek.
    Private M As String = ""
    Private L As String = ""

    Public Property Text_M() As String
        Get
            Return M
        End Get
        Set(ByVal Value As String)
            M = Value
            ' The two spaces separate the parts, and Trim removes them when one part is empty, so
            ' M = "A" with L = "" shows "A".
            Nastav_text(1, (M & "  " & L).Trim)
        End Set
    End Property

    ''' <summary>
    ''' Shadows hides the X1 property; a reference typed as uc_StatusLabel_X1 writes row 1 directly
    ''' and bypasses M and L.
    ''' </summary>
    Public Shadows Property Text_L() As String
        Get
            Return L
        End Get
        Set(ByVal Value As String)
            L = Value
            Nastav_text(1, (M & "  " & L).Trim)
        End Set
    End Property
End Class

Public Class uc_StatusLabel_Xc
    Inherits uc_StatusLabel_X0

    Private ReadOnly pb_Průběh As New ProgressBar With {.Dock = DockStyle.Bottom, .Height = 6, .Step = 1}

    Sub New()
        MyBase.New(1)
        ' The 20 px text row plus the 6 px bar fill the 26 px height.
        Texty(0).Height = 20
        Controls.Add(pb_Průběh)
        pb_Průběh.BringToFront()
        ' After these calls the icon docks first, then the bar at the bottom, then the text at the
        ' top, so the bar sits under the text and to the right of the icon.
        Texty(0).BringToFront()
        Size = New Size(150, 26)
        Connected = False
    End Sub

    ''' <summary>Zelená ikonka pro připojený snímač, šedá pro nepřipojený.</summary>
    Public Property Connected() As Boolean
        Get
            ' The connected state is kept only as the icon colour.
            Return pb_Ikonka.BackColor = Color.LimeGreen
        End Get
        Set(ByVal Value As Boolean)
            pb_Ikonka.BackColor = If(Value, Color.LimeGreen, Color.Gray)
        End Set
    End Property

    Public Property Maximum() As Integer
        Get
            Return pb_Průběh.Maximum
        End Get
        Set(ByVal Value As Integer)
            pb_Průběh.Maximum = Value
        End Set
    End Property

    Public Property Value() As Integer
        Get
            Return pb_Průběh.Value
        End Get
        Set(ByVal Value As Integer)
            ' A value outside Minimum..Maximum makes the ProgressBar throw.
            pb_Průběh.Value = Value
        End Set
    End Property

    Public Sub PerformStep()
        ' Adds Step, which is 1, and stops at Maximum.
        pb_Průběh.PerformStep()
    End Sub
End Class
