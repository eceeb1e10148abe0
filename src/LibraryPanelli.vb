' Sizes and positions the main form's panels, tab controls and group boxes, and applies one shared
' 9-point font to them. Init_Panelli places the five overlapping 720×634 panels, their tab
' controls and the tree view, then calls the four Init_Px_GB routines for the fixed group boxes.
' The PosizionaElemento, PosizionaBottone and PosizionaControllo routines are called per element
' with grid coordinates. They convert those coordinates into pixels on one of several grids and
' lay out each group box's children. The routines share the W_BASE and H_BASE cell sizes, and some
' of them switch W_BASE temporarily while they compute.
Option Explicit On
Module LibraryPanelli

#Region "Const"
    ''' <summary>
    ''' Outer size shared by every panel and the tree view; the labels below the tree view are
    ''' placed one pixel under this height.
    ''' </summary>
    Private Const LARGHEZZA_PANELLO = 720
    Private Const ALTEZZA_PANELLO = 634
    Private Const TOP_PANELLO = 3
    Private Const LEFT_PANELLO = 3

    ''' <summary>
    ''' Each tab control fills the same 720×634 area as its panel, starting one pixel above the top.
    ''' </summary>
    Private Const LARGHEZZA_TABCONTROL = 720
    Private Const ALTEZZA_TABCONTROL = 634
    Private Const TOP_TABCONTROL = -1
    Private Const LEFT_TABCONTROL = 0

    ''' <summary>
    ''' Vertical bands inside a tab page. An upper box of 350 and a lower box starting at 355 with
    ''' height 249 leave a 5-pixel gap and end at 604, inside the 634 panel.
    ''' </summary>
    Private Const TOP_GB_UP = 0
    Private Const LEFT_GB = 0
    Private Const LARGHEZZA_GB = 710
    Private Const ALTEZZA_GB_UP = 350
    Private Const ALTEZZA_GB_VENTILAZIONE = 135
    Private Const ALTEZZA_GB_OMBRE = 165
    Private Const ALTEZZA_GB_TENDE = 135
    Private Const TOP_GB_DW = 355
    Private Const ALTEZZA_GB_DW = 249


    ''' <summary>
    ''' Grid used by PosizionaElemento, _W and _F. Cells are 172×50 with 4-pixel gaps, so columns
    ''' repeat every 176 pixels and rows every 54, starting at (5, 15).
    ''' </summary>
    Private Const TOP_BASE = 15
    Private Const LEFT_BASE = 5
    Private Const LARGHEZZA_BASE = 172
    Private Const ALTEZZA_BASE = 50
    Private Const SPAZIO_ORIZZONTALE_BASE = 4
    Private Const SPAZIO_VERTICALE_BASE = 4

    ''' <summary>
    ''' Offset of a group box's first child from the box's top-left corner.
    ''' </summary>
    Private Const TOP_CONTROL_INT = 20
    Private Const LEFT_CONTROL_INT = 5
    Private Const SPAZIO_ORIZZONTALE_CONTROL_INT = 4
    Private Const SPAZIO_VERTICALE_CONTROL_INT = 4

    Private Const DX = 3
    Private Const DY = 5

    Private Const ISX = 4
    Private Const ISY = 4

    ''' <summary>
    ''' Narrower cell width used by PosizionaElemento_P2, PosizionaControllo and the AllEx = 1
    ''' branches; its columns repeat every 78 pixels instead of 79.
    ''' </summary>
    Private Const W_BASE_2 = 74


    ''' <summary>
    ''' Button size, 30 wide and 42 high. BT_BASE_W is also reused as the 30-pixel top offset of the
    ''' button grids in PosizionaElemento_P1_A and _P1_II.
    ''' </summary>
    Private Const BT_BASE_W = 30
    Private Const BT_BASE_H = 42

#End Region

#Region "Var"
    ''' <summary>
    ''' Tab to show when a panel is loaded, as passed to Set_Data_To_Panel3.
    ''' </summary>
    Public Enum ENUM_NomePannelli
        COMPONENTE = 0
    End Enum
    ''' <summary>
    ''' Cell size of the P1 grid: columns every 79 pixels (75 + 4) and rows every 52 (48 + 4). The
    ''' AllEx = 1 branches set W_BASE to 74 while they compute and put 75 back before leaving.
    ''' </summary>
    Private W_BASE As Integer = 75
    Private H_BASE As Integer = 48

    ''' <summary>
    ''' A single Font instance that all routines here assign to the controls, so every control using
    ''' it shares the same object.
    ''' </summary>
    Public Myfont As New Font("Microsoft Sans Serif", 9, FontStyle.Regular, GraphicsUnit.Point)
#End Region

    ''' <summary>
    ''' Lays out the tree view and its two labels, then gives Panel1 to Panel5 the same 720×634
    ''' rectangle at (3, 3). It sizes TabControl1 to TabControl4 and calls the four Init_Px_GB
    ''' routines. Label135 copies TreeView1.Width, which is not set here, so the tree view must
    ''' already have its width. Both labels sit at top 635, just below the panel height.
    ''' </summary>
    Public Sub Init_Panelli(ByRef Myfr As FormMain)


        '   PANEL1 (General)


        Myfr.TreeView1.Top = TOP_PANELLO
        Myfr.TreeView1.Left = LEFT_PANELLO
        Myfr.TreeView1.Height = ALTEZZA_PANELLO
        Myfr.TreeView1.Font = Myfont

        ' Label136 spans the full panel width, while Label135 just below it is matched to the tree
        ' view's width.
        Myfr.Label136.Top = ALTEZZA_PANELLO + 1
        Myfr.Label136.Left = LEFT_PANELLO
        Myfr.Label136.Width = LARGHEZZA_PANELLO
        Myfr.Label136.Font = Myfont


        Myfr.Label135.Top = ALTEZZA_PANELLO + 1
        Myfr.Label135.Left = LEFT_PANELLO
        Myfr.Label135.Width = Myfr.TreeView1.Width
        Myfr.Label135.Font = Myfont


        ' Panel1 holds TabControl3, Panel2 holds TabControl4 and Panel3 holds TabControl2, by the
        ' order of the statements. TabControl1 is sized just before Panel5, and only TabControl1
        ' keeps its existing font.
        Myfr.Panel1.Top = TOP_PANELLO
        Myfr.Panel1.Left = LEFT_PANELLO
        Myfr.Panel1.Width = LARGHEZZA_PANELLO
        Myfr.Panel1.Height = ALTEZZA_PANELLO

        Myfr.TabControl3.Top = TOP_TABCONTROL
        Myfr.TabControl3.Left = LEFT_TABCONTROL
        Myfr.TabControl3.Width = LARGHEZZA_TABCONTROL
        Myfr.TabControl3.Height = ALTEZZA_TABCONTROL
        Myfr.TabControl3.Font = Myfont


        '   PANEL2 (General)
        Myfr.Panel2.Top = TOP_PANELLO
        Myfr.Panel2.Left = LEFT_PANELLO
        Myfr.Panel2.Width = LARGHEZZA_PANELLO
        Myfr.Panel2.Height = ALTEZZA_PANELLO

        Myfr.TabControl4.Top = TOP_TABCONTROL
        Myfr.TabControl4.Left = LEFT_TABCONTROL
        Myfr.TabControl4.Width = LARGHEZZA_TABCONTROL
        Myfr.TabControl4.Height = ALTEZZA_TABCONTROL
        Myfr.TabControl4.Font = Myfont

        '   PANEL3 (General)
        Myfr.Panel3.Top = TOP_PANELLO
        Myfr.Panel3.Left = LEFT_PANELLO
        Myfr.Panel3.Width = LARGHEZZA_PANELLO
        Myfr.Panel3.Height = ALTEZZA_PANELLO

        Myfr.TabControl2.Top = TOP_TABCONTROL
        Myfr.TabControl2.Left = LEFT_TABCONTROL
        Myfr.TabControl2.Width = LARGHEZZA_TABCONTROL
        Myfr.TabControl2.Height = ALTEZZA_TABCONTROL
        Myfr.TabControl2.Font = Myfont

        '   PANEL4 (General)

        Myfr.Panel4.Top = TOP_PANELLO
        Myfr.Panel4.Left = LEFT_PANELLO
        Myfr.Panel4.Width = LARGHEZZA_PANELLO
        Myfr.Panel4.Height = ALTEZZA_PANELLO

        '   PANEL5 (General)

        Myfr.TabControl1.Top = TOP_TABCONTROL
        Myfr.TabControl1.Left = LEFT_TABCONTROL
        Myfr.TabControl1.Width = LARGHEZZA_TABCONTROL
        Myfr.TabControl1.Height = ALTEZZA_TABCONTROL

        '   PANEL5 (General)
        Myfr.Panel5.Top = TOP_PANELLO
        Myfr.Panel5.Left = LEFT_PANELLO
        Myfr.Panel5.Width = LARGHEZZA_PANELLO
        Myfr.Panel5.Height = ALTEZZA_PANELLO

        ' The group box layouts run after the panel sizes are set. They use fixed pixel values and
        ' do not read the panel sizes.
        Init_P1_GB(Myfr)
        Init_P2_GB(Myfr)
        Init_P3_GB(Myfr)
        Init_P4_GB(Myfr)


    End Sub

    ''' <summary>
    ''' Places the group boxes used in the first panel's tabs as stacked bands. GroupBox2 fills
    ''' 0–350 and GroupBox7 fills 355–604. GroupBox5 fills 0–135 and GroupBox76 starts at 140 (135 +
    ''' 5) with a height of 185.
    ''' </summary>
    Private Sub Init_P1_GB(ByRef Myfr As FormMain)
        '   Gruppi bottone interni al pannello1
        '   GB1     EMISSIONE MESE
        Myfr.GroupBox2.Top = TOP_GB_UP
        Myfr.GroupBox2.Left = LEFT_GB
        Myfr.GroupBox2.Width = LARGHEZZA_GB
        Myfr.GroupBox2.Height = ALTEZZA_GB_UP

        '   GB3     SUPERFICI
        Myfr.GroupBox7.Top = TOP_GB_DW
        Myfr.GroupBox7.Left = LEFT_GB
        Myfr.GroupBox7.Width = LARGHEZZA_GB
        Myfr.GroupBox7.Height = ALTEZZA_GB_DW

        ' Only the direct children of GroupBox7 get the shared font. Controls nested deeper inside
        ' them keep whatever font they had.
        Dim C As System.Windows.Forms.Control
        For i As Integer = 0 To Myfr.GroupBox7.Controls.Count - 1
            C = Myfr.GroupBox7.Controls(i)
            C.Font = Myfont
        Next


        ' GroupBox5 and GroupBox76 reuse the 0 top, so they overlap GroupBox2 in position. They
        ' are expected to live on a different tab page.
        Myfr.GroupBox5.Top = TOP_GB_UP
        Myfr.GroupBox5.Left = LEFT_GB
        Myfr.GroupBox5.Width = LARGHEZZA_GB
        Myfr.GroupBox5.Height = ALTEZZA_GB_VENTILAZIONE

        ' The fixed height 185 ends this box at 325, above the 355 start of the lower band.
        Myfr.GroupBox76.Top = ALTEZZA_GB_VENTILAZIONE + 5
        Myfr.GroupBox76.Left = LEFT_GB
        Myfr.GroupBox76.Width = LARGHEZZA_GB
        Myfr.GroupBox76.Height = 185


    End Sub
    ''' <summary>
    ''' Same upper/lower split as the first panel: GroupBox25 fills 0–350 and GroupBox50 fills
    ''' 355–604. The lower box's direct children get the shared font.
    ''' </summary>
    Private Sub Init_P2_GB(ByRef Myfr As FormMain)
        '   Gruppi bottone interni al pannello2
        '   GB1     PRODUZIONE
        Myfr.GroupBox25.Top = TOP_GB_UP
        Myfr.GroupBox25.Left = LEFT_GB
        Myfr.GroupBox25.Width = LARGHEZZA_GB
        Myfr.GroupBox25.Height = ALTEZZA_GB_UP

        '   GB2  potenze
        Myfr.GroupBox50.Top = TOP_GB_DW
        Myfr.GroupBox50.Left = LEFT_GB
        Myfr.GroupBox50.Width = LARGHEZZA_GB
        Myfr.GroupBox50.Height = ALTEZZA_GB_DW

        ' Only the direct children of GroupBox50 get the font, in the same way as for GroupBox7.
        Dim C As System.Windows.Forms.Control
        For i As Integer = 0 To Myfr.GroupBox50.Controls.Count - 1
            C = Myfr.GroupBox50.Controls(i)
            C.Font = Myfont
        Next
    End Sub
    ''' <summary>
    ''' Lays out several independent stacks that all start at top 0. GroupBox10 and GroupBox8 form
    ''' the 350/249 split. GroupBox125, 126 and 129 are 165-pixel bands, each starting 5 pixels
    ''' below the previous one. GroupBox192, 193 and 219 form a 440/75/75 stack.
    ''' </summary>
    Private Sub Init_P3_GB(ByRef Myfr As FormMain)
        '   Gruppi bottone interni al pannello3
        '   GB1     CONSUMI
        Myfr.GroupBox10.Top = TOP_GB_UP
        Myfr.GroupBox10.Left = LEFT_GB
        Myfr.GroupBox10.Width = LARGHEZZA_GB
        Myfr.GroupBox10.Height = ALTEZZA_GB_UP

        '   GByocale
        Myfr.GroupBox8.Top = TOP_GB_DW
        Myfr.GroupBox8.Left = LEFT_GB
        Myfr.GroupBox8.Width = LARGHEZZA_GB
        Myfr.GroupBox8.Height = ALTEZZA_GB_DW
        Dim C As System.Windows.Forms.Control
        For i As Integer = 0 To Myfr.GroupBox8.Controls.Count - 1
            C = Myfr.GroupBox8.Controls(i)
            C.Font = Myfont
        Next

        '   LUCE
        Myfr.GroupBox125.Top = TOP_GB_UP
        ' Band tops follow previous top + 165 + 5: 0, 170, 340 and then 510 for GroupBox134.
        Myfr.GroupBox125.Left = LEFT_GB
        Myfr.GroupBox125.Width = LARGHEZZA_GB
        Myfr.GroupBox125.Height = ALTEZZA_GB_OMBRE

        '   OMBRE
        Myfr.GroupBox126.Top = 170
        Myfr.GroupBox126.Left = LEFT_GB
        Myfr.GroupBox126.Width = LARGHEZZA_GB
        Myfr.GroupBox126.Height = ALTEZZA_GB_OMBRE
        '   VENTIALTORI A SOFFITTO
        Myfr.GroupBox129.Top = 340
        Myfr.GroupBox129.Left = LEFT_GB
        Myfr.GroupBox129.Width = LARGHEZZA_GB
        Myfr.GroupBox129.Height = ALTEZZA_GB_OMBRE
        '   TENDE ESTERNE
        Myfr.GroupBox134.Top = 510
        Myfr.GroupBox134.Left = LEFT_GB
        ' GroupBox134 is narrower (473) and only 50 high, so it ends at 560 within the panel
        ' height.
        Myfr.GroupBox134.Width = 473
        Myfr.GroupBox134.Height = 50


        ' Second stack: 0–440, then 445 (440 + 5) to 520, then 525 (445 + 75 + 5) to 600.
        Myfr.GroupBox192.Top = TOP_GB_UP
        Myfr.GroupBox192.Left = LEFT_GB
        Myfr.GroupBox192.Width = LARGHEZZA_GB
        Myfr.GroupBox192.Height = 440


        Myfr.GroupBox193.Top = 445
        Myfr.GroupBox193.Left = LEFT_GB
        Myfr.GroupBox193.Width = LARGHEZZA_GB
        Myfr.GroupBox193.Height = 75

        Myfr.GroupBox219.Top = 525
        Myfr.GroupBox219.Left = LEFT_GB
        Myfr.GroupBox219.Width = LARGHEZZA_GB
        Myfr.GroupBox219.Height = 75

    End Sub
    ''' <summary>
    ''' Two stacks of two boxes each: a 135-pixel top box and a 460-pixel box starting at 140. Each
    ''' stack ends at 600.
    ''' </summary>
    Private Sub Init_P4_GB(ByRef Myfr As FormMain)
        '   VETRI
        Myfr.GroupBox195.Top = TOP_GB_UP
        Myfr.GroupBox195.Left = LEFT_GB
        Myfr.GroupBox195.Width = LARGHEZZA_GB
        Myfr.GroupBox195.Height = ALTEZZA_GB_VENTILAZIONE
        '   OPACHI
        Myfr.GroupBox208.Top = 140
        Myfr.GroupBox208.Left = LEFT_GB
        Myfr.GroupBox208.Width = LARGHEZZA_GB
        Myfr.GroupBox208.Height = 460

        '   PORTE
        Myfr.GroupBox207.Top = TOP_GB_UP
        Myfr.GroupBox207.Left = LEFT_GB
        Myfr.GroupBox207.Width = LARGHEZZA_GB
        Myfr.GroupBox207.Height = ALTEZZA_GB_VENTILAZIONE
        '   FINESTRE
        Myfr.GroupBox212.Top = 140
        Myfr.GroupBox212.Left = LEFT_GB
        Myfr.GroupBox212.Width = LARGHEZZA_GB
        Myfr.GroupBox212.Height = 460
    End Sub

#Region "POSIZIONAMENTO PANELLO"


    ''' <summary>
    ''' Places a group box on the 176×54 grid at row X and column Y. SpazioInConrolli, which may be
    ''' fractional, widens the box by that many extra columns, and H adds whole rows of 54. For
    ''' example, X=1, Y=2, SpazioInConrolli=1.5 and H=2 give top 69, left 357, width 172 + CInt(88)
    ''' = 260 and height 104. One or two children are laid out inside the box. With three or more
    ''' children, the children are left untouched and only the box itself is moved and resized.
    ''' </summary>
    Public Sub PosizionaElemento(ByVal X As Byte, ByVal Y As Byte, ByVal SpazioInConrolli As Single, ByRef Gb As GroupBox, Optional ByVal H As Integer = 1)
        ' Soprascritto per supportare il posizionamento di X controlli all'interno il gruppo bottone
        'SpazioInConrolli indica uno spazio interno diverso da quelli standard: ad esempio per posizionare 
        ' N controlli che occupano tre righe

        Dim top_C As Integer
        Dim left_C As Integer
        Dim width_C As Integer
        Dim Height_C As Integer

        'SPOSTO DI 4 PER OGNI RIGA
        top_C = TOP_BASE + (ALTEZZA_BASE * X) + (4 * X)

        ' X scales the vertical position and Y the horizontal one; each step adds a cell plus its
        ' 4-pixel gap.
        left_C = LEFT_BASE + (LARGHEZZA_BASE * Y) + (4 * Y)
        ' The extra width uses the full 176-pixel column step, so a box spanning several columns
        ' also covers the gaps between them.
        width_C = LARGHEZZA_BASE + CInt((176) * (SpazioInConrolli - 1))

        ' H=1 keeps the base 50-pixel height; each additional row adds 54.
        Height_C = ALTEZZA_BASE + 54 * (H - 1)
#Region "CONTROL"
        Dim MyC As System.Windows.Forms.Control

        ' With one child, the child fills the box, leaving 20 pixels at the top, 4 at the bottom
        ' and 5 on each side.
        With Gb.Controls
            Select Case .Count
                Case 1
                    MyC = .Item(0)
                    MyC.Top = TOP_CONTROL_INT
                    MyC.Left = LEFT_CONTROL_INT
                    MyC.Width = width_C - 10
                    MyC.Height = Height_C - 20 - 4
                    MyC.Font = Myfont

                ' With two children, both share the row and the height Height_C − 24. A Button
                ' becomes square and the other control takes the rest of the width, minus 14
                ' pixels of margins and gap. If neither is a Button, each gets half of width_C −
                ' 14, rounded to Integer on assignment.
                Case 2
                    Dim MyC1 As System.Windows.Forms.Control
                    Dim MyC2 As System.Windows.Forms.Control

                    MyC1 = .Item(0)
                    MyC2 = .Item(1)

                    MyC1.Top = TOP_CONTROL_INT
                    MyC2.Top = TOP_CONTROL_INT
                    MyC1.Height = Height_C - 20 - 4
                    MyC2.Height = MyC1.Height


                    ' The type test compares the runtime class name exactly, so a class derived
                    ' from Button has a different name and gets the equal-halves layout.
                    If MyC1.GetType().Name = "Button" Then
                        MyC1.Width = MyC1.Height
                        MyC2.Width = width_C - (LEFT_CONTROL_INT + 5 + 4 + MyC1.Width)
                    ElseIf MyC2.GetType().Name = "Button" Then
                        MyC2.Width = MyC2.Height
                        MyC1.Width = width_C - (LEFT_CONTROL_INT + 5 + 4 + MyC2.Width)
                    Else
                        MyC1.Width = (width_C - 14) / 2
                        MyC2.Width = MyC1.Width
                    End If

                    ' The current Left values decide which control goes first, so the
                    ' left-to-right order set in the designer is preserved.
                    If MyC1.Left < MyC2.Left Then
                        MyC1.Left = LEFT_CONTROL_INT
                        MyC2.Left = LEFT_CONTROL_INT + MyC1.Width + 4
                    Else
                        MyC2.Left = LEFT_CONTROL_INT
                        MyC1.Left = LEFT_CONTROL_INT + MyC2.Width + 4
                    End If
                    MyC1.Font = Myfont
                    MyC2.Font = Myfont
                ' Three or more children are not rearranged here.
                Case Else
            End Select
        End With
#End Region

        ' The group box is moved after its children are sized; child coordinates are relative to
        ' the box, so the order does not change the result.
        Gb.Top = top_C
        Gb.Height = Height_C
        Gb.Left = left_C
        Gb.Width = width_C
        Gb.Font = Myfont
    End Sub
    ''' <summary>
    ''' Like PosizionaElemento on the 176×54 grid, but the height is fixed at 50 and
    ''' SpazioInConrolli is a whole number of columns. Children of any count are packed left to
    ''' right in their current index order. Each keeps its width, is placed 4 pixels after the
    ''' previous one and gets height 26 (50 − 24).
    ''' </summary>
    Public Sub PosizionaElemento_W(ByVal X As Byte, ByVal Y As Byte, ByVal SpazioInConrolli As Byte, ByRef Gb As GroupBox)

        Dim top_C As Integer
        Dim left_C As Integer
        Dim width_C As Integer
        Dim Height_C As Integer

        Dim MyC As System.Windows.Forms.Control

        'SPOSTO DI 4 PER OGNI RIGA
        top_C = TOP_BASE + (ALTEZZA_BASE * X) + (4 * X)

        left_C = LEFT_BASE + (LARGHEZZA_BASE * Y) + (4 * Y)
        width_C = LARGHEZZA_BASE + ((176) * (SpazioInConrolli - 1))

        Height_C = ALTEZZA_BASE
        Dim Mysnc As Integer = 0
        With Gb.Controls
            ' Mysnc accumulates each child's width plus a 4-pixel gap. Children wider than the box
            ' simply extend past its edge; nothing wraps.
            For i As Integer = 0 To .Count - 1
                MyC = .Item(i)
                MyC.Top = TOP_CONTROL_INT
                MyC.Left = LEFT_CONTROL_INT + Mysnc
                MyC.Height = Height_C - 20 - 4
                Mysnc = Mysnc + 4 + MyC.Width
                MyC.Font = Myfont
            Next

        End With
        Gb.Top = top_C
        Gb.Height = Height_C
        Gb.Left = left_C
        Gb.Width = width_C
        Gb.Font = Myfont
    End Sub
    ''' <summary>
    ''' Packs a group box's children in a left-to-right row at top 20 with height 26, keeping their
    ''' widths. The box's own position and size are not changed.
    ''' </summary>
    Public Sub PosizionaElemento_P(ByRef Gb As GroupBox)
        Dim MyC As System.Windows.Forms.Control

        With Gb.Controls

            Dim Mysnc As Integer = 0
            For i As Integer = 0 To .Count - 1
                MyC = .Item(i)
                MyC.Top = TOP_CONTROL_INT
                MyC.Left = LEFT_CONTROL_INT + Mysnc
                MyC.Height = 26
                Mysnc = Mysnc + 4 + MyC.Width
                MyC.Font = Myfont
            Next

        End With

    End Sub
    ''' <summary>
    ''' Places a box on the 176×54 grid and stretches its first child to fill it from (5, 11),
    ''' leaving 13 pixels of height and 10 of width for the borders. The box must have at least one
    ''' child. Unlike the other routines, this child does not get the shared font.
    ''' </summary>
    Public Sub PosizionaElemento_F(ByVal X As Byte, ByVal Y As Byte, ByVal SpazioInConrolli As Byte, ByRef Gb As GroupBox, Optional ByVal H As Integer = 1)
        '   LA CHEK BOX DIVENTA LE GRUPPO BOTTONE 
        Dim top_C As Integer
        Dim left_C As Integer
        Dim width_C As Integer
        Dim Height_C As Integer

        Dim MyC As System.Windows.Forms.Control

        'SPOSTO DI 4 PER OGNI RIGA
        top_C = TOP_BASE + (ALTEZZA_BASE * X) + (4 * X)

        left_C = LEFT_BASE + (LARGHEZZA_BASE * Y) + (4 * Y)
        width_C = LARGHEZZA_BASE + ((176) * (SpazioInConrolli - 1))

        Height_C = ALTEZZA_BASE + 54 * (H - 1)

        With Gb.Controls

            MyC = .Item(0)

            MyC.Top = 11
            MyC.Left = 5

            MyC.Height = Height_C - 10 - 3
            MyC.Width = width_C - 10

        End With
        Gb.Top = top_C
        Gb.Height = Height_C
        Gb.Left = left_C
        Gb.Width = width_C
        Gb.Font = Myfont
    End Sub
#End Region

#Region "UNITA PANELLO"
    ''' <summary>
    ''' Places a group box on the 79×52 P1 grid, with X as the column and Y as the row, spanning
    ''' SpConX columns by SpConY rows. For example, X=2, Y=1, SpConX=2 and SpConY=1 give top 57,
    ''' left 159, width 154 and height 48. Children are handled as in PosizionaElemento, except that
    ''' three or more are packed left to right at height 26. The group box gets the shared font only
    ''' when Ck is True.
    ''' </summary>
    Public Sub PosizionaElemento_P1(ByVal X As Byte, ByVal Y As Byte, ByVal SpConX As Byte, ByVal SpConY As Byte, ByRef Gb As GroupBox, Optional ByVal Ck As Boolean = True, Optional ByVal AllEx As Integer = 0)

        '   Posizinamento Base
        Dim top_C As Integer
        Dim left_C As Integer
        Dim width_C As Integer
        Dim Height_C As Integer

        ' When AllEx = 1, the origin moves to (5, 20) and the column width drops to 74, so
        ' positions are 20 + 52·Y and 5 + 78·X. This suits placing a box inside another group box.
        If AllEx <> 1 Then
            top_C = 5 + (H_BASE + 4) * Y
            left_C = 1 + (W_BASE + 4) * X
            width_C = W_BASE + (W_BASE + 4) * (SpConX - 1)
            Height_C = H_BASE + (H_BASE + 4) * (SpConY - 1)
        Else
            ' W_BASE is changed only for the calculations below and set back to 75 right after.
            ' Any other routine that reads W_BASE therefore sees 75 once this one returns.
            W_BASE = W_BASE_2
            top_C = TOP_CONTROL_INT + (H_BASE + 4) * Y
            left_C = LEFT_CONTROL_INT + (W_BASE + 4) * X
            width_C = W_BASE + (W_BASE + 4) * (SpConX - 1)
            Height_C = H_BASE + (H_BASE + 4) * (SpConY - 1)
            W_BASE = 75
        End If

        With Gb.Controls

            Select Case .Count
                Case 1
                    Dim MyC As System.Windows.Forms.Control
                    MyC = .Item(0)
                    MyC.Top = TOP_CONTROL_INT
                    MyC.Left = LEFT_CONTROL_INT
                    MyC.Width = width_C - 10
                    MyC.Height = Height_C - 20 - 4
                    MyC.Font = Myfont

                ' In the two-child case with the 154×48 box above, the height is 24. A Button
                ' becomes 24 wide and the other control 154 − 38 = 116.
                Case 2
                    Dim MyC1 As System.Windows.Forms.Control
                    Dim MyC2 As System.Windows.Forms.Control

                    MyC1 = .Item(0)
                    MyC2 = .Item(1)

                    MyC1.Top = TOP_CONTROL_INT
                    MyC2.Top = TOP_CONTROL_INT
                    MyC1.Height = Height_C - 20 - 4
                    MyC2.Height = MyC1.Height


                    If MyC1.GetType().Name = "Button" Then
                        MyC1.Width = MyC1.Height
                        MyC2.Width = width_C - (LEFT_CONTROL_INT + 5 + 4 + MyC1.Width)
                    ElseIf MyC2.GetType().Name = "Button" Then
                        MyC2.Width = MyC2.Height
                        MyC1.Width = width_C - (LEFT_CONTROL_INT + 5 + 4 + MyC2.Width)
                    Else
                        MyC1.Width = (width_C - 14) / 2
                        MyC2.Width = MyC1.Width
                    End If

                    If MyC1.Left < MyC2.Left Then
                        MyC1.Left = LEFT_CONTROL_INT
                        MyC2.Left = LEFT_CONTROL_INT + MyC1.Width + 4
                    Else
                        MyC2.Left = LEFT_CONTROL_INT
                        MyC1.Left = LEFT_CONTROL_INT + MyC2.Width + 4
                    End If
                    MyC1.Font = Myfont
                    MyC2.Font = Myfont
                ' Three or more children are packed left to right at top 20, each 4 pixels after
                ' the previous one's width. Heights are forced to 26.
                Case Else
                    Dim Mysnc As Integer = 0
                    Dim MyC As System.Windows.Forms.Control
                    For i As Integer = 0 To .Count - 1
                        MyC = .Item(i)
                        MyC.Top = TOP_CONTROL_INT
                        MyC.Left = LEFT_CONTROL_INT + Mysnc
                        MyC.Height = 26
                        Mysnc = Mysnc + 4 + MyC.Width
                        MyC.Font = Myfont
                    Next
            End Select


        End With


        Gb.Top = top_C
        Gb.Height = Height_C
        Gb.Left = left_C
        Gb.Width = width_C
        If Ck = True Then Gb.Font = Myfont

    End Sub
    ''' <summary>
    ''' Places a box on the P1 grid like PosizionaElemento_P1, then arranges its children in a 4-row
    ''' by 6-column grid. It needs at least 24 children: items 0–23 are placed row by row, and item
    ''' 6 supplies the row height. Column width is (width_C − 28) \ 6, leaving seven 4-pixel gaps,
    ''' so a 9-column box (707 wide) gives cells 113 wide. Rows start 30 pixels down and repeat
    ''' every H + 4.
    ''' </summary>
    Public Sub PosizionaElemento_P1_A(ByVal X As Byte, ByVal Y As Byte, ByVal SpConX As Byte, ByVal SpConY As Byte, ByRef Gb As GroupBox, Optional ByVal Ck As Boolean = True, Optional ByVal AllEx As Integer = 0)

        '   Posizinamento Base
        Dim top_C As Integer
        Dim left_C As Integer
        Dim width_C As Integer
        Dim Height_C As Integer

        If AllEx <> 1 Then
            top_C = 5 + (H_BASE + 4) * Y
            left_C = 1 + (W_BASE + 4) * X
            width_C = W_BASE + (W_BASE + 4) * (SpConX - 1)
            Height_C = H_BASE + (H_BASE + 4) * (SpConY - 1)
        Else
            W_BASE = W_BASE_2
            top_C = TOP_CONTROL_INT + (H_BASE + 4) * Y
            left_C = LEFT_CONTROL_INT + (W_BASE + 4) * X
            width_C = W_BASE + (W_BASE + 4) * (SpConX - 1)
            Height_C = H_BASE + (H_BASE + 4) * (SpConY - 1)
            W_BASE = 75
        End If

        Dim MyC As System.Windows.Forms.Control

        With Gb.Controls
            Dim W As Integer = (width_C - (4 * 7)) \ 6

            Dim Y1 As Integer = 0
            Dim X1 As Integer = 0
            ' The height of the seventh child is read before any child is resized and is used for
            ' all 24 cells.
            MyC = .Item(6)

            Dim H As Integer = MyC.Height

            For J = 0 To 3
                For i = 0 To 5

                    MyC = .Item(Y1)
                    ' Item Y1 lands at row J = Y1 \ 6 and column i = Y1 mod 6, since Y1 counts
                    ' through the rows in order.
                    MyC.Top = BT_BASE_W + (H + 4) * J
                    MyC.Left = 4 + (W + 4) * i
                    MyC.Height = H
                    MyC.Width = W

                    MyC.Font = Myfont
                    Y1 = Y1 + 1
                Next
            Next

        End With

        Gb.Top = top_C
        Gb.Height = Height_C
        Gb.Left = left_C
        Gb.Width = width_C
        Gb.Font = Myfont
    End Sub
    ''' <summary>
    ''' Places a box on the P1 grid and gives every direct child the shared font, leaving the
    ''' children's own positions as designed.
    ''' </summary>
    Public Sub PosizionaElemento_P1_B(ByVal X As Byte, ByVal Y As Byte, ByVal SpConX As Byte, ByVal SpConY As Byte, ByRef Gb As GroupBox)

        '   Posizinamento Base
        Dim top_C As Integer
        Dim left_C As Integer
        Dim width_C As Integer
        Dim Height_C As Integer

        top_C = 5 + (H_BASE + 4) * Y
        left_C = 1 + (W_BASE + 4) * X
        width_C = W_BASE + (W_BASE + 4) * (SpConX - 1)
        Height_C = H_BASE + (H_BASE + 4) * (SpConY - 1)

        Dim MyC As System.Windows.Forms.Control
        With Gb.Controls
            For i As Integer = 0 To .Count - 1
                MyC = .Item(i)
                MyC.Font = Myfont
            Next

        End With

        Gb.Top = top_C
        Gb.Height = Height_C
        Gb.Left = left_C
        Gb.Width = width_C
        Gb.Font = Myfont
    End Sub
    ''' <summary>
    ''' Places a box on the P1 grid, moves its first child to (10, 16) and gives every direct child
    ''' the shared font. The other children keep their positions.
    ''' </summary>
    Public Sub PosizionaElemento_P1_I(ByVal X As Byte, ByVal Y As Byte, ByVal SpConX As Byte, ByVal SpConY As Byte, ByRef Gb As GroupBox, Optional ByVal Ck As Boolean = True)
        'La group box è la checkbox
        '   Posizinamento Base
        Dim top_C As Integer
        Dim left_C As Integer
        Dim width_C As Integer
        Dim Height_C As Integer

        top_C = 5 + (H_BASE + 4) * Y
        left_C = 1 + (W_BASE + 4) * X
        width_C = W_BASE + (W_BASE + 4) * (SpConX - 1)
        Height_C = H_BASE + (H_BASE + 4) * (SpConY - 1)

        Dim MyC As System.Windows.Forms.Control
        With Gb.Controls
            ' Item 0 is accessed unconditionally, so the box needs at least one child.
            MyC = .Item(0)
            MyC.Top = 16
            MyC.Left = 10
            For i As Integer = 0 To .Count - 1
                MyC = .Item(i)
                MyC.Font = Myfont
            Next

        End With

        Gb.Top = top_C
        Gb.Height = Height_C
        Gb.Left = left_C
        Gb.Width = width_C
        Gb.Font = Myfont

    End Sub
    ''' <summary>
    ''' Like PosizionaElemento_P1_I, and it also lays items 1–16 out in two rows of eight below item
    ''' 0. The box needs at least 17 children.
    ''' </summary>
    Public Sub PosizionaElemento_P1_II(ByVal X As Byte, ByVal Y As Byte, ByVal SpConX As Byte, ByVal SpConY As Byte, ByRef Gb As GroupBox, Optional ByVal Ck As Boolean = True)
        'La group box è la checkbox
        '   Posizinamento Base
        Dim top_C As Integer
        Dim left_C As Integer
        Dim width_C As Integer
        Dim Height_C As Integer

        top_C = 5 + (H_BASE + 4) * Y
        left_C = 1 + (W_BASE + 4) * X
        width_C = W_BASE + (W_BASE + 4) * (SpConX - 1)
        Height_C = H_BASE + (H_BASE + 4) * (SpConY - 1)

        Dim MyC As System.Windows.Forms.Control
        With Gb.Controls
            ' Eight columns with 4-pixel gaps and 4-pixel margins: (width_C − 36) \ 8. For a
            ' 707-wide box that is 671 \ 8 = 83.
            Dim W As Integer = (width_C - 36) \ 8
            MyC = .Item(0)
            MyC.Top = 16
            MyC.Left = 10
            For i As Integer = 0 To .Count - 1
                MyC = .Item(i)
                MyC.Font = Myfont
            Next
            ' Row height comes from item 6, read after the font loop. A font change may already
            ' have altered it if that control auto-sizes.
            MyC = .Item(6)
            Dim H As Integer = MyC.Height
            Dim Ii As Integer = 1
            ' J runs from 1, so the first button row sits one row below the 30-pixel offset, at 30
            ' + (H + 4). Row 0 is left for item 0.
            For J = 1 To 2
                For i = 0 To 7

                    MyC = .Item(Ii)
                    MyC.Top = BT_BASE_W + (H + 4) * J
                    MyC.Left = 4 + (W + 4) * i
                    MyC.Height = H
                    MyC.Width = W


                    Ii = Ii + 1
                Next
            Next
        End With

        Gb.Top = top_C
        Gb.Height = Height_C
        Gb.Left = left_C
        Gb.Width = width_C
        Gb.Font = Myfont

    End Sub

    ''' <summary>
    ''' Same child handling as PosizionaElemento_P1, but positions use the narrower 78-pixel column
    ''' with a left origin of 5. A single child is placed at left 5, the same value as
    ''' LEFT_CONTROL_INT. The box gets the shared font only when Ck is True.
    ''' </summary>
    Public Sub PosizionaElemento_P2(ByVal X As Byte, ByVal Y As Byte, ByVal SpConX As Byte, ByVal SpConY As Byte, ByRef Gb As GroupBox, Optional ByVal Ck As Boolean = True)

        '   Posizinamento Base
        Dim top_C As Integer
        Dim left_C As Integer
        Dim width_C As Integer
        Dim Height_C As Integer


        top_C = 5 + (H_BASE + 4) * Y
        ' Column positions are 5 + 78·X and widths 74 + 78·(SpConX − 1), matching
        ' PosizionaControllo so the two line up.
        left_C = 5 + (W_BASE_2 + 4) * X
        width_C = W_BASE_2 + (W_BASE_2 + 4) * (SpConX - 1)
        Height_C = H_BASE + (H_BASE + 4) * (SpConY - 1)


        With Gb.Controls

            Select Case .Count
                Case 1
                    Dim MyC As System.Windows.Forms.Control
                    MyC = .Item(0)
                    MyC.Top = TOP_CONTROL_INT
                    MyC.Left = 5
                    MyC.Width = width_C - 10
                    MyC.Height = Height_C - 20 - 4
                    MyC.Font = Myfont

                Case 2
                    Dim MyC1 As System.Windows.Forms.Control
                    Dim MyC2 As System.Windows.Forms.Control

                    MyC1 = .Item(0)
                    MyC2 = .Item(1)

                    MyC1.Top = TOP_CONTROL_INT
                    MyC2.Top = TOP_CONTROL_INT
                    MyC1.Height = Height_C - 20 - 4
                    MyC2.Height = MyC1.Height


                    If MyC1.GetType().Name = "Button" Then
                        MyC1.Width = MyC1.Height
                        MyC2.Width = width_C - (LEFT_CONTROL_INT + 5 + 4 + MyC1.Width)
                    ElseIf MyC2.GetType().Name = "Button" Then
                        MyC2.Width = MyC2.Height
                        MyC1.Width = width_C - (LEFT_CONTROL_INT + 5 + 4 + MyC2.Width)
                    Else
                        MyC1.Width = (width_C - 14) / 2
                        MyC2.Width = MyC1.Width
                    End If

                    If MyC1.Left < MyC2.Left Then
                        MyC1.Left = LEFT_CONTROL_INT
                        MyC2.Left = LEFT_CONTROL_INT + MyC1.Width + 4
                    Else
                        MyC2.Left = LEFT_CONTROL_INT
                        MyC1.Left = LEFT_CONTROL_INT + MyC2.Width + 4
                    End If
                    MyC1.Font = Myfont
                    MyC2.Font = Myfont
                Case Else
                    Dim Mysnc As Integer = 0
                    Dim MyC As System.Windows.Forms.Control
                    For i As Integer = 0 To .Count - 1
                        MyC = .Item(i)
                        MyC.Top = TOP_CONTROL_INT
                        MyC.Left = LEFT_CONTROL_INT + Mysnc
                        MyC.Height = 26
                        Mysnc = Mysnc + 4 + MyC.Width
                        MyC.Font = Myfont
                    Next
            End Select

        End With

        Gb.Top = top_C
        Gb.Height = Height_C
        Gb.Left = left_C
        Gb.Width = width_C
        If Ck = True Then Gb.Font = Myfont

    End Sub


    ''' <summary>
    ''' Places a 30×42 button in the P1 grid cell at column X and row Y, 6 pixels below the cell's
    ''' top. Its bottom then meets the bottom of a 48-high cell: 5 + 52·Y + 6 + 42 = 5 + 52·Y + 48.
    ''' </summary>
    Public Sub PosizionaBottone(ByVal X As Byte, ByVal Y As Byte, ByRef BtC As Button)
        '   posiziona i bottoni ben aliunemtnati con le selettibe
        Dim T As Integer
        Dim L As Integer


        T = 5 + (H_BASE + 4) * Y + 4 + 2
        L = 1 + (W_BASE + 4) * X
        BtC.Top = T
        BtC.Height = BT_BASE_H
        BtC.Left = L
        BtC.Width = BT_BASE_W
    End Sub
    ''' <summary>
    ''' Same vertical placement, but the button ends 4 pixels before column X starts. For example,
    ''' X=2 gives left 1 + 158 − 34 = 125, right beside the preceding cell.
    ''' </summary>
    Public Sub PosizionaBottone_R(ByVal X As Byte, ByVal Y As Byte, ByRef BtC As Button)
        '   posiziona i bottoni ben aliunemtnati con le selettibe
        Dim T As Integer
        Dim L As Integer


        T = 5 + (H_BASE + 4) * Y + 4 + 2
        L = 1 + (W_BASE + 4) * X - BT_BASE_W - 4
        BtC.Top = T
        BtC.Height = BT_BASE_H
        BtC.Left = L
        BtC.Width = BT_BASE_W
    End Sub
    ''' <summary>
    ''' Mixes grids: the row comes from the 54-pixel grid starting at 15, plus 6, while the column
    ''' comes from the 79-pixel P1 grid.
    ''' </summary>
    Public Sub PosizionaBottone_POL_P1(ByVal X As Byte, ByVal Y As Byte, ByRef BtC As Button)
        Dim T As Integer
        Dim L As Integer

        T = TOP_BASE + (ALTEZZA_BASE * Y) + (4 * Y) + 4 + 2
        L = 1 + (W_BASE + 4) * X
        BtC.Top = T
        BtC.Height = BT_BASE_H
        BtC.Left = L
        BtC.Width = BT_BASE_W

    End Sub
    ''' <summary>
    ''' Moves a control to the top-left of cell (X, Y) on the 78×52 grid and gives it the shared
    ''' font, without changing its size.
    ''' </summary>
    Public Sub PosizionaControllo(ByVal X As Byte, ByVal Y As Byte, ByRef ckb As Control)


        Dim T As Integer
        Dim L As Integer

        T = 5 + (H_BASE + 4) * Y

        L = 5 + (W_BASE_2 + 4) * X

        ckb.Top = T
        ckb.Left = L
        ckb.Font = Myfont
    End Sub
    ''' <summary>
    ''' Same as PosizionaControllo but with a top origin of 15 instead of 5, so rows sit at 15 +
    ''' 52·Y.
    ''' </summary>
    Public Sub PosizionaControllo_A(ByVal X As Byte, ByVal Y As Byte, ByRef ckb As Control)


        Dim T As Integer
        Dim L As Integer
        T = TOP_BASE + (H_BASE + 4) * Y
        L = 5 + (W_BASE_2 + 4) * X

        ckb.Top = T
        ckb.Left = L
        ckb.Font = Myfont
    End Sub

    ''' <summary>
    ''' Places a box on the P1 grid allowing a fractional row span. SpConY = 1.5 adds CInt(26),
    ''' giving height 74. Only the first child is moved, to (5, 20), and it keeps its size. The box
    ''' needs at least one child.
    ''' </summary>
    Public Sub PosizionaElemento_P1S(ByVal X As Byte, ByVal Y As Byte, ByVal SpConX As Byte, ByVal SpConY As Single, ByRef Gb As GroupBox, Optional ByVal Ck As Boolean = True, Optional ByVal AllEx As Integer = 0)

        Dim top_C As Integer
        Dim left_C As Integer
        Dim width_C As Integer
        Dim Height_C As Integer

        If AllEx <> 1 Then
            top_C = 5 + (H_BASE + 4) * Y
            left_C = 1 + (W_BASE + 4) * X
            width_C = W_BASE + (W_BASE + 4) * (SpConX - 1)
            ' CInt rounds half values to the nearest even integer, so a span giving an extra .5
            ' pixel can round down.
            Height_C = H_BASE + CInt((H_BASE + 4) * (SpConY - 1))
        Else
            W_BASE = W_BASE_2
            top_C = TOP_CONTROL_INT + (H_BASE + 4) * Y
            left_C = LEFT_CONTROL_INT + (W_BASE + 4) * X
            width_C = W_BASE + (W_BASE + 4) * (SpConX - 1)
            Height_C = H_BASE + CInt((H_BASE + 4) * (SpConY - 1))
            W_BASE = 75
        End If


        Dim MyC As System.Windows.Forms.Control
        With Gb.Controls

            MyC = .Item(0)
            MyC.Top = TOP_CONTROL_INT
            MyC.Left = 5

            MyC.Font = Myfont

        End With

        Gb.Top = top_C
        Gb.Height = Height_C
        Gb.Left = left_C
        Gb.Width = width_C

        If Ck = True Then Gb.Font = Myfont
    End Sub
    ''' <summary>
    ''' P1-grid placement with a fractional row span, and all children packed in one row. Each
    ''' child's height is Height_C − 24, so the children grow with the box, unlike the fixed 26 of
    ''' PosizionaElemento_P.
    ''' </summary>
    Public Sub PosizionaElemento_W_P1(ByVal X As Byte, ByVal Y As Byte, ByVal SpConX As Byte, ByVal SpConY As Single, ByRef Gb As GroupBox, Optional ByVal Ck As Boolean = True, Optional ByVal AllEx As Integer = 0)

        Dim top_C As Integer
        Dim left_C As Integer
        Dim width_C As Integer
        Dim Height_C As Integer

        If AllEx <> 1 Then
            top_C = 5 + (H_BASE + 4) * Y
            left_C = 1 + (W_BASE + 4) * X
            width_C = W_BASE + (W_BASE + 4) * (SpConX - 1)
            Height_C = H_BASE + CInt((H_BASE + 4) * (SpConY - 1))
        Else
            W_BASE = W_BASE_2
            top_C = TOP_CONTROL_INT + (H_BASE + 4) * Y
            left_C = LEFT_CONTROL_INT + (W_BASE + 4) * X
            width_C = W_BASE + (W_BASE + 4) * (SpConX - 1)
            Height_C = H_BASE + CInt((H_BASE + 4) * (SpConY - 1))
            W_BASE = 75
        End If


        Dim MyC As System.Windows.Forms.Control

        With Gb.Controls

            Dim Mysnc As Integer = 0
            For i As Integer = 0 To .Count - 1
                MyC = .Item(i)
                MyC.Top = TOP_CONTROL_INT
                MyC.Left = LEFT_CONTROL_INT + Mysnc
                ' Each child keeps its width and starts 4 pixels after the previous one.
                MyC.Height = Height_C - 20 - 4
                Mysnc = Mysnc + 4 + MyC.Width
                MyC.Font = Myfont
            Next
        End With

        Gb.Top = top_C
        Gb.Height = Height_C
        Gb.Left = left_C
        Gb.Width = width_C
        Gb.Font = Myfont

    End Sub

#End Region

End Module
