' Styles Windows Forms windows and owner-draws their buttons, alongside small shell and lookup
' helpers. InitThisForm sets the form's colour and font, hooks Paint to draw a vertical gradient
' from that colour to white, and rewrites fonts down the control tree before calling InitButtons.
' InitButtons walks every control, makes container-like controls transparent so the gradient shows
' through, and gives each button a flat style and a Paint handler backed by PaintButton. Mouse
' move and mouse leave swap that handler between hover and normal variants, which differ only in
' the bMouseOver flag.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Public Class MyHelper
    Public Const C_RMA_Home As String = "http://www.example-vendor.example/"
    Public Const C_RMA_Mail As String = "software@example-vendor.example"
#Region "InitForm, Tabs, ..."
#Region " Buttonshape - Declarations "
    Private Shared ReadOnly C_BtnColor_Enabled As Color = Color.Black
    Private Shared ReadOnly C_BtnColor_Disabled As Color = Color.Silver
    Private Shared ReadOnly C_BtnColor_Border As Color = Color.DarkGray
    Private Shared ReadOnly C_BtnColor_3DBorder_MouseLeave As Color = Color.White
    Private Shared ReadOnly C_BtnColor_3DBorder_MouseMove As Color = Color.Silver
    Private Shared ReadOnly C_BtnFill_MouseLeave As Brush = SystemBrushes.GradientInactiveCaption
    Private Shared ReadOnly C_BtnFill_MouseMove As Brush = SystemBrushes.GradientActiveCaption
#End Region

    ''' <summary>
    ''' Convert.ToByte throws OverflowException for a character above code 255, so only characters 0
    ''' to 255 convert; 'A' gives 65.
    ''' </summary>
    Public Shared Function AscB(ByVal value As Char) As Byte
        Return Convert.ToByte(value)
    End Function

    Friend Shared Function InitThisForm(ByVal frm As Form, Optional bGradientInverted As Boolean = False) As Boolean
        '/ Allgemeine Vorbereitung

        Dim bRet As Boolean = False
        frm.BackColor = Color.FromArgb(255, 255, 233, 187)
        frm.Font = New Font("Arial", 9)

        If bGradientInverted Then
            AddHandler frm.Paint, Sub(a As Object, b As PaintEventArgs) PaintGradient_Invert(CType(a, Control), b)
        Else
            AddHandler frm.Paint, Sub(a As Object, b As PaintEventArgs) PaintGradient(CType(a, Control), b)
        End If
        AddHandler frm.ResizeEnd, AddressOf FormResizing

        '/ Allgemeine Vorbereitung (eigene Controls)
        Dim ctrl As Control
        bRet = False
        frm.AutoScaleMode = AutoScaleMode.None
        For Each ctrl In frm.Controls
            '/ Designer-Ist ein MDI-Frame ohne Gradient, da auto-gradient sonst "ruckelt"
            If TypeOf ctrl Is MdiClient Then
                If bGradientInverted Then
                    AddHandler ctrl.Paint, Sub(a As Object, b As PaintEventArgs) PaintGradient_Invert(CType(a, Control), b)
                Else
                    AddHandler ctrl.Paint, Sub(a As Object, b As PaintEventArgs) PaintGradient(CType(a, Control), b)
                End If
                Exit For
            End If
            UpdateControlFont(ctrl, frm)
        Next

        InitButtons(frm)

        Return bRet
    End Function

    ''' <summary>
    ''' Gives a control and all its descendants the parent form's font name and size but keeps each
    ''' control's own style, so a bold Label on an Arial 9 form becomes bold Arial 9. Status strips,
    ''' menu strips and list views are pinned to Arial 9, but the test compares exact types, so
    ''' their subclasses take the form font.
    ''' </summary>
    Private Shared Sub UpdateControlFont(ctrl As Control, frmParent As Form)
        If ctrl Is Nothing Then Exit Sub
        Dim iFontSize As Single = frmParent.Font.Size
        Dim iFontStyle As FontStyle = ctrl.Font.Style
        Dim sFontName As String = frmParent.Font.Name

        If ctrl.GetType() Is GetType(StatusStrip) Then
            sFontName = "Arial" : iFontSize = 9
        ElseIf ctrl.GetType() Is GetType(MenuStrip) Then
            sFontName = "Arial" : iFontSize = 9
        ElseIf ctrl.GetType() Is GetType(ListView) Then
            sFontName = "Arial" : iFontSize = 9
        End If
        ctrl.Font = New Font(sFontName, iFontSize, iFontStyle)

        For Each c As Control In ctrl.Controls
            UpdateControlFont(c, frmParent)
        Next
    End Sub

    ''' <summary>
    ''' PaintGradient fills only the clip rectangle, so after a resize the old area would keep a
    ''' gradient sized to the old client height; Refresh repaints the whole client area with the new
    ''' one.
    ''' </summary>
    Private Shared Sub FormResizing(sender As Object, e As EventArgs)
        'Diese Sub bräuchten wir nur, wenn wir die Form mit den eingeschalteten Pfeilen
        'resize'n wollen. Dann scheinen nämlich Repaint-Events nicht zu laufen?
        Dim frmControl As Form = CType(sender, Form)
        frmControl.Refresh()
    End Sub

    ''' <summary>
    ''' Wir bekommen k.A. warum nicht per Design-Modus die Gradient-Paints. Daher explizit über Paint-Event
    ''' </summary>
    Public Shared Sub PaintGradient(frm As Control, e As PaintEventArgs)
        If frm Is Nothing Then Return
        If e Is Nothing Then Return
        If e.Graphics Is Nothing Then Return
        ' A zero-sized rectangle cannot define a LinearGradientBrush, which is the case for a
        ' minimised form.
        If frm.ClientRectangle.Width = 0 OrElse frm.ClientRectangle.Height = 0 Then Return
        Dim col1 As Color = Color.FromArgb(255, 255, 233, 187)
        Dim col2 As Color = Color.White
        ' The brush spans the whole client rectangle while only the clip rectangle is filled, so a
        ' partial repaint draws exactly the slice of the full gradient that belongs there.
        Using br As New LinearGradientBrush(
         frm.ClientRectangle, col1, col2, LinearGradientMode.Vertical)
            e.Graphics.FillRectangle(br, e.ClipRectangle)
        End Using
    End Sub
    Public Shared Sub PaintGradient_Invert(ctrl As Control, e As PaintEventArgs)
        If ctrl Is Nothing Then Return
        If e Is Nothing Then Return
        If e.Graphics Is Nothing Then Return
        If ctrl.ClientRectangle.Width = 0 OrElse ctrl.ClientRectangle.Height = 0 Then Return
        Dim col1 As Color = Color.White
        Dim col2 As Color = Color.FromArgb(255, 255, 233, 187)
        Using br As New LinearGradientBrush(
         ctrl.ClientRectangle, col1, col2, LinearGradientMode.Vertical)
            e.Graphics.FillRectangle(br, e.ClipRectangle)
        End Using
    End Sub

    ''' <summary>
    ''' Depth-first walk that adds the parent before its children into the caller's list and returns
    ''' that same list; a Nothing parent adds nothing. A form holding a panel with one button yields
    ''' form, panel, button.
    ''' </summary>
    Public Shared Function FindAllControls(list As List(Of Control), parent As Control) As List(Of Control)
        If parent Is Nothing Then Return list
        list.Add(parent)
        For Each ctrl As Control In parent.Controls
            FindAllControls(list, ctrl)
        Next

        Return list
    End Function

    ''' <summary>
    ''' Handler for a TabControl's Selecting event; the sender is read late-bound, and switching to
    ''' a page whose Enabled is False is cancelled, so the current page stays selected.
    ''' </summary>
    Public Shared Sub CheckSelectedTab(sender As Object, e As TabControlCancelEventArgs)
        '/ Unabänderlich disabled
        If CBool(sender.SelectedTab.Enabled) = True Then
            e.Cancel = False
            Exit Sub
        End If
        e.Cancel = True
    End Sub
#End Region
    Public Shared Function GetOpenForms() As List(Of Form)
        'Auf Application.Openforms kann nicht zugegriffen werden, wenn kein Forms offen sind (refferenz auf ein nicht gesetzte Instanz eines Objektes)
        Dim Liste As List(Of Form) = New List(Of Form)
        For Each Frm As Form In Application.OpenForms
            Liste.Add(Frm)
        Next

        Return Liste
    End Function

    ''' <summary>
    ''' Gibt die Indexnummer im Array zurück
    ''' </summary>
    ''' <param name="pArray">Array</param>
    ''' <param name="sender">sender as object</param>
    ''' <returns>Index / -1 = not found</returns>
    Public Shared Function GetIndexOfSender(pArray() As Object, sender As Object) As Short
        ' Compares by reference and returns the first matching position as a Short, or -1 when
        ' nothing matches.
        Dim Index As Short
        For Index = 0 To pArray.Length - 1
            If pArray(Index) Is sender Then Return Index
        Next Index
        Return -1
    End Function
    ''' <summary>
    ''' Fills and then outlines an ellipse inset by one pixel, so a 50 by 30 control gets a 48 by 28
    ''' oval at (1,1). It draws through CreateGraphics outside any Paint event, so the control's
    ''' next repaint can erase it.
    ''' </summary>
    Public Shared Sub PaintOvalShape(ctrlParent As Control, colBackground As Color)
        Dim iWidth As Short = ctrlParent.Width - 2 : Dim iHeight As Short = ctrlParent.Height - 2
        Dim x As Integer = 1 : Dim y As Integer = 1
        Using Brush As New SolidBrush(colBackground)
            Using g As Graphics = ctrlParent.CreateGraphics
                g.FillEllipse(Brush, x, y, iWidth, iHeight)
            End Using
        End Using
        Using Pen As New Pen(Color.Black, 1.5)
            Using g As Graphics = ctrlParent.CreateGraphics
                g.DrawEllipse(Pen, x, y, iWidth, iHeight)
            End Using
        End Using

    End Sub

#Region " Buttonshape - Initialization "
    ''' <summary>
    ''' Group boxes, labels, check boxes, radio buttons, tab pages and panels become transparent
    ''' only while they still carry the default SystemColors.Control background, so colours set in
    ''' the designer survive; a TabControl is made transparent either way.
    ''' </summary>
    Private Shared Sub InitButtons(frm As Form)
        If frm Is Nothing Then Exit Sub

        Dim lstCtrl As New List(Of Control)
        MyHelper.FindAllControls(lstCtrl, frm)

        For Each ctrl As Control In lstCtrl
            If TypeOf ctrl Is Button Then
                InitButton(CType(ctrl, Button))
            End If
            If TypeOf ctrl Is GroupBox OrElse
                TypeOf ctrl Is Label OrElse
                TypeOf ctrl Is CheckBox OrElse
                TypeOf ctrl Is RadioButton OrElse
                TypeOf ctrl Is TabControl OrElse
                TypeOf ctrl Is TabPage OrElse
                TypeOf ctrl Is Panel Then
                If ctrl.BackColor = SystemColors.Control Then
                    ctrl.BackColor = Color.Transparent
                End If
            End If
            If TypeOf ctrl Is TabControl Then
                ctrl.BackColor = Color.Transparent
            End If
        Next
    End Sub

    ''' <summary>
    ''' Makes the button flat and white with a one-pixel dark grey border and hooks the mouse
    ''' handlers that switch painting; BtnPaint serves Paint until the mouse first moves over the
    ''' button.
    ''' </summary>
    Private Shared Sub InitButton(btn As Button)
        If btn Is Nothing Then Exit Sub

        'Mit Handler werden nur Events geändert, nicht die Grafik so wie beim Sub.
        '--> Im LostFocus müssen die normal-Maus-events wieder eingeschaltet sein,
        '    denn wenn das Focus verloren wurde, aber immernoch onMouse, dann
        '    tritt kein MouseLeave ein! --> de- / aktivierte Buttons erhalten nach
        '    disable / enable im MouseLeave dann kein Paint ohne click!
        Dim bFlat As Boolean = True
        btn.BackColor = Color.White ' == Button.DefaultBackColor
        If bFlat Then
            btn.FlatStyle = FlatStyle.Flat
            btn.FlatAppearance.BorderColor = C_BtnColor_Border ' == Button.ActiveBorder
            btn.FlatAppearance.BorderSize = 1
        End If

        btn.BackgroundImageLayout = ImageLayout.Stretch ' oder Center, Stretch, Zoom

        AddHandler btn.MouseLeave, AddressOf BtnMouseLeave
        AddHandler btn.MouseMove, AddressOf BtnMouseMove
        AddHandler btn.Paint, AddressOf BtnPaint

    End Sub

    ''' <summary>
    ''' Both Paint entry points forward the event's clip rectangle to PaintButton and differ only in
    ''' the hover flag.
    ''' </summary>
    Private Shared Sub BtnPaint(sender As Object, e As PaintEventArgs)
        PaintButton(CType(sender, Button), e.Graphics, e.ClipRectangle, False)
    End Sub
    Private Shared Sub BtnPaint_MouseMove(sender As Object, e As PaintEventArgs)
        PaintButton(CType(sender, Button), e.Graphics, e.ClipRectangle, True)
    End Sub

    ''' <summary>
    ''' Paints over the button's own rendering: it clears to silver, fills a diagonal gradient,
    ''' draws a one-pixel frame, then the image and the text. rect is the clip rectangle, which
    ''' equals the whole button only on a full repaint; a rectangle under 4 pixels either way is
    ''' skipped.
    ''' </summary>
    Private Shared Sub PaintButton(btn As Button, graphics As Graphics, rect As Rectangle, bMouseOver As Boolean)
        'http://www.vbforums.com/showthread.php?538788-OWNERDRAWN+button-trick
        If rect.Height < 4 OrElse rect.Width < 4 Then Exit Sub

        'lock onto the parent thats the color background
        graphics.Clear(Color.Silver)
        ' Shrinks by two pixels per side and leaves a silver margin: an 80 by 30 clip at (0,0)
        ' becomes 76 by 26 at (2,2).
        rect.Inflate(-2, -2) ' Cannnot handle parameter #2 on DrawImage

        Dim cGradBackGround_Begin As Color = Color.White
        ' The system brushes are solid, so each one's colour is read directly.
        Dim cGradBackGround_End As Color = If(bMouseOver, CType(C_BtnFill_MouseMove, SolidBrush).Color, CType(C_BtnFill_MouseLeave, SolidBrush).Color)

        '/ FILL BAG
        'http://msdn.microsoft.com/en-us/library/system.drawing.drawing2d.lineargradientmode(v=vs.90).aspx
        ' use to create linear gradient colors when drawing
        If rect.Height > 0 AndAlso rect.Width > 0 Then
            ' BackwardDiagonal runs from the upper-right to the lower-left corner; hover swaps the
            ' two ends, so the fill colour sits top right instead of white.
            If bMouseOver = True Then
                '/ MouseOver
                Using br As New LinearGradientBrush(
                        rect, cGradBackGround_End, cGradBackGround_Begin, LinearGradientMode.BackwardDiagonal)
                    graphics.FillRectangle(br, rect)
                End Using
            Else
                '/ MouseLeave
                Using br As New LinearGradientBrush(
                          rect, cGradBackGround_Begin, cGradBackGround_End, LinearGradientMode.BackwardDiagonal)
                    graphics.FillRectangle(br, rect)
                End Using
            End If
        End If
        '/ THIN BORDER 
        Dim pen3d As Pen = Nothing
        ' Hover always gives a silver frame; without hover, a focused button gets dim grey and any
        ' other button white.
        If btn.Focused Then
            pen3d = New Pen(If(bMouseOver, C_BtnColor_3DBorder_MouseMove, Color.DimGray), 1.0)
        Else
            pen3d = New Pen(If(bMouseOver, C_BtnColor_3DBorder_MouseMove, C_BtnColor_3DBorder_MouseLeave), 1.0)
        End If
        Call graphics.DrawRectangle(pen3d, rect)
        pen3d.Dispose()

        '/ IMAGE
        Dim rectImage As Rectangle = rect
        If btn.Image IsNot Nothing Then
            Dim c As Integer = 4 ' iImgMarginLF
            ' The image box is a square at (4,4) whose side is the inset height minus 8, and the
            ' text area starts at its right edge: with the 76 by 26 rect above, the image is 18 by
            ' 18 and the text gets X 22 and width 54.
            Dim rectImg As New Rectangle(c, c, rect.Height - c * 2, rect.Height - c * 2)
            rectImage.X = rectImg.X + rectImg.Width
            rectImage.Width = rectImage.Width - rectImage.X

            If btn.Text = "" Then rectImg = New Rectangle(0, 0, btn.Size.Width, btn.Size.Height)
            ' Each Inflate(-1,-1) takes 2 pixels off the box: the first five passes shrink it
            ' while taller than 16, the last five while taller than 24, so an 18-pixel box ends at
            ' 16 and a 30-pixel box at 20.
            For i As Short = 1 To 10
                If i < 6 And rectImg.Height > 16 Then rectImg.Inflate(-1, -1)
                If i > 5 And rectImg.Height > 24 Then rectImg.Inflate(-1, -1)
            Next

            Dim imageAttr As New ImageAttributes()
            'iImgFadeMax = 1.0 vs. iImgFadeMin = .4 --> bEnabled as Boolean
            Dim matrix As New ColorMatrix()
            ' Matrix33 scales alpha, so a disabled button draws its image at 40 percent opacity.
            matrix.Matrix33 = If(btn.Enabled, 1.0, 0.4)
            Call imageAttr.SetColorMatrix(matrix, ColorMatrixFlag.[Default], ColorAdjustType.Bitmap)
            graphics.DrawImage(btn.Image, rectImg, 0, 0, btn.Image.Width, btn.Image.Height, GraphicsUnit.Pixel, imageAttr)
        End If

        '/ TEXT
        Dim fontColor As Color = If(Not btn.Enabled, C_BtnColor_Disabled, C_BtnColor_Enabled)
        TextRenderer.DrawText(graphics, btn.Text, btn.Font, rectImage, fontColor)
    End Sub
    Friend Shared Sub BtnMouseLeave(sender As Object, e As EventArgs)
        Dim btn As Button = sender
        Cursor.Current = Cursors.Default
        RemoveHandler btn.Paint, AddressOf BtnPaint_MouseMove
        AddHandler btn.Paint, AddressOf BtnPaint
    End Sub
    ''' <summary>
    ''' Both handlers are removed before the hover one is added, which keeps a single hover handler
    ''' attached however many MouseMove events arrive; removing a handler that is not attached does
    ''' nothing.
    ''' </summary>
    Friend Shared Sub BtnMouseMove(sender As Object, e As MouseEventArgs)
        Dim btn As Button = sender
        Cursor.Current = Cursors.Hand
        RemoveHandler btn.Paint, AddressOf BtnPaint
        RemoveHandler btn.Paint, AddressOf BtnPaint_MouseMove
        AddHandler btn.Paint, AddressOf BtnPaint_MouseMove
    End Sub
#End Region 'Buttonshape
    ''' <summary>
    ''' Builds a mailto link whose subject and body name the entry assembly, the Windows account and
    ''' the application version, then hands it to the shell to open the default mail program. Line
    ''' breaks become %0d%0A, and other characters go in unencoded; any error is shown in a message
    ''' box rather than thrown.
    ''' </summary>
    Public Shared Sub OpenMail(sMailAdr As String)
        If String.IsNullOrEmpty(sMailAdr) Then Exit Sub
        Try
            Dim sAppTitle As String = System.Reflection.Assembly.GetEntryAssembly.GetName.Name
            Dim sUser As String = System.Security.Principal.WindowsIdentity.GetCurrent.Name
            Dim sVersion As String = My.Application.Info.Version.ToString
            Dim sSubj As String = String.Format("Programm '{0}', User '{1}'", sAppTitle, sUser)
            Dim sBody As String = String.Format("Programm: {1}{0}User: {2}{0}Version: {3}{0}",
                                                                                                      Environment.NewLine, sAppTitle, sUser, sVersion)
            Dim sLink As String = "mailto:" & sMailAdr & "?"
            sLink &= "subject=" & sSubj & "&"
            sLink &= "body=" & sBody.Replace(Environment.NewLine, "%0d%0A")
            System.Diagnostics.Process.Start(sLink)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Passes the address straight to the shell, so a web link opens in the default browser; errors
    ''' are shown in a message box.
    ''' </summary>
    Public Shared Sub VisitHomepage(sLinkAdr As String)
        If String.IsNullOrEmpty(sLinkAdr) Then Exit Sub
        Try
            System.Diagnostics.Process.Start(sLinkAdr)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
End Class
