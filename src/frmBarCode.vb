' Lays out printable labels on a panel whose size comes from two numeric inputs, then prints them
' through a preview dialog. Insert buttons add centred labels that can be dragged with the mouse,
' and clicking one makes it the selected label held in SO. The selection frame RS1 is placed
' around SO, and the position and size inputs are loaded from it. The inputs, text box, alignment
' buttons and font button then all write back to SO. Printing redraws every label on the panel at
' its panel position, with its text, font and alignment and a box around it.
Imports System.Drawing.Printing

Public Class frmBarcode
    ''' <summary>
    ''' The selected label that every editing control acts on. Until a canvas label is clicked it is
    ''' a label that was never added to the panel, so edits made before then change nothing visible.
    ''' </summary>
    Dim SO As New Label
    Private Sub frmTest_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SetSize()
    End Sub
    ''' <summary>
    ''' Runs whenever any of the six numeric inputs changes. It resizes the panel, moves and sizes
    ''' SO, and redraws the frame with an empty name, which clears RS1.Tag.
    ''' </summary>
    Private Sub SetSize()
        Canvas_PNL.Width = Convert.ToInt32(PWidth_NUD.Value)
        Canvas_PNL.Height = Convert.ToInt32(PLength_NUD.Value)
        SO.Left = Convert.ToInt32(Left_NUD.Value)
        SO.Top = Convert.ToInt32(Top_NUD.Value)
        SO.Width = Convert.ToInt32(Width_NUD.Value)
        SO.Height = Convert.ToInt32(Height_NUD.Value)
        SetRSPosition("", Convert.ToInt32(Top_NUD.Value), Convert.ToInt32(Left_NUD.Value), Convert.ToInt32(Width_NUD.Value), Convert.ToInt32(Height_NUD.Value))
    End Sub

    Private Sub Left_NUD_ValueChanged(sender As Object, e As EventArgs) Handles Left_NUD.ValueChanged
        SetSize()
    End Sub

    Private Sub Top_NUD_ValueChanged(sender As Object, e As EventArgs) Handles Top_NUD.ValueChanged
        SetSize()
    End Sub

    Private Sub Width_NUD_ValueChanged(sender As Object, e As EventArgs) Handles Width_NUD.ValueChanged
        SetSize()
    End Sub

    Private Sub Height_NUD_ValueChanged(sender As Object, e As EventArgs) Handles Height_NUD.ValueChanged
        SetSize()
    End Sub

    Private Sub PWidth_NUD_ValueChanged(sender As Object, e As EventArgs) Handles PWidth_NUD.ValueChanged
        SetSize()
    End Sub

    Private Sub PLength_NUD_ValueChanged(sender As Object, e As EventArgs) Handles PLength_NUD.ValueChanged
        SetSize()
    End Sub

    ''' <summary>
    ''' Setting the text programmatically in myLabelClicked also fires this handler, which writes
    ''' the same text back to SO.
    ''' </summary>
    Private Sub Barcode_TXT_TextChanged(sender As Object, e As EventArgs) Handles Barcode_TXT.TextChanged
        Try
            SO.Text = Barcode_TXT.Text
        Catch ex As Exception

        End Try

    End Sub

    Private Sub TextField_LBL_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Shared by all five insert buttons; each button's Tag decides the label's kind, and that kind
    ''' is kept in the new label's Tag. The number in the default text and in the name is the
    ''' panel's current control count; for example, with 3 controls a text label becomes "Label 3".
    ''' An unknown tag leaves the text empty.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles TextInsert_BTN.Click, ProdNameInsert_BTN.Click, BarcodeInsert_BTN.Click, BarcodeFigInsert_BTN.Click, PriceInsert_BTN.Click
        Dim newFieldLBL As New Label
        newFieldLBL.Tag = CType(sender, Button).Tag
        If newFieldLBL.Tag = "text" Then
            newFieldLBL.Text = "Label " & Canvas_PNL.Controls.Count.ToString
        ElseIf newFieldLBL.Tag = "productname" Then
            newFieldLBL.Text = "Product Name " & Canvas_PNL.Controls.Count.ToString
        ElseIf newFieldLBL.Tag = "barcode" Then
            newFieldLBL.Text = "Barcode " & Canvas_PNL.Controls.Count.ToString
            newFieldLBL.Text = "1234567890"
            ' The barcode kind shows fixed sample digits in a barcode font, so its last assignment
            ' wins.
            newFieldLBL.Font = New Font("code3of9", 12, FontStyle.Regular)
        ElseIf newFieldLBL.Tag = "barcodefigure" Then
            newFieldLBL.Text = "Barcode Figure " & Canvas_PNL.Controls.Count.ToString
        ElseIf newFieldLBL.Tag = "price" Then
            newFieldLBL.Text = "Price " & Canvas_PNL.Controls.Count.ToString
        Else

        End If
        newFieldLBL.Width = 100
        newFieldLBL.Height = 30
        newFieldLBL.BackColor = Color.White
        ' The Double from "/" is rounded back to Integer. A 300-wide panel gives Left 100; a
        ' 301-wide panel gives 100.5, which rounds to 100.
        newFieldLBL.Left = (Canvas_PNL.Width - newFieldLBL.Width) / 2
        newFieldLBL.Top = (Canvas_PNL.Height - newFieldLBL.Height) / 2
        newFieldLBL.Name = "C_" & Canvas_PNL.Controls.Count.ToString
        newFieldLBL.Visible = True
        AddHandler newFieldLBL.Click, AddressOf Me.myLabelClicked
        AddHandler newFieldLBL.MouseMove, AddressOf Me.myMouseMove

        'event handling for dragging the field with the mouse

        AddHandler newFieldLBL.MouseDown, AddressOf Me.myMouseDown
        AddHandler newFieldLBL.MouseUp, AddressOf Me.myMouseUp

        Canvas_PNL.Controls.Add(newFieldLBL)
        newFieldLBL.BringToFront()
    End Sub

    ''' <summary>
    ''' Drag state shared by every inserted label, since only one can be pressed at a time.
    ''' </summary>
    Dim cursorX As Integer
    Dim cursorY As Integer
    Dim dragging As Boolean

    ''' <summary>
    ''' e.X and e.Y are relative to the label, so the offset from the press point is added to its
    ''' position. Pressed at x 10 and now at x 15, the label moves 5 right, and the next event
    ''' measures from its new place.
    ''' </summary>
    Public Sub myMouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If dragging Then
            Dim uploadedImageContainer As Control
            uploadedImageContainer = sender
            uploadedImageContainer.Left = uploadedImageContainer.Left + e.X - cursorX
            uploadedImageContainer.Top = uploadedImageContainer.Top + e.Y - cursorY
            uploadedImageContainer.BringToFront()

        End If

    End Sub

    ''' <summary>
    ''' Besides starting the drag, each press adds another label to the form (not the panel). It
    ''' sits at Label1's location, gets the next number (the first is Label2, because labelno starts
    ''' at 1 and is incremented first) and shows that location as text.
    ''' </summary>
    Private Sub myMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        dragging = True
        cursorX = e.X
        cursorY = e.Y
        Dim uploadedImageLabel As New Label()
        labelno += 1
        uploadedImageLabel.Location = New Point(Label1.Location.X, Label1.Location.Y)
        uploadedImageLabel.Name = "Label" + labelno.ToString()
        uploadedImageLabel.Text = uploadedImageLabel.Location.ToString()
        Me.Controls.Add(uploadedImageLabel)
    End Sub
    Private labelno As Integer = 1
    ''' <summary>
    ''' Has no parameters; VB's relaxed delegate conversion still lets AddHandler attach it to
    ''' MouseUp.
    ''' </summary>
    Private Sub myMouseUp()
        dragging = False
    End Sub

    ''' <summary>
    ''' Makes the clicked label the selection and loads its geometry into the inputs. Each Value
    ''' assignment that changes a value fires SetSize, and the last one runs with all four final
    ''' values. If a value is outside an input's Minimum/Maximum, the assignment throws and the
    ''' remaining steps are skipped.
    ''' </summary>
    Public Sub myLabelClicked(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim SName As String = CType(sender, Label).Name
            Dim [STop] As Integer = CType(sender, Label).Top
            Dim SLeft As Integer = CType(sender, Label).Left
            Dim SWidth As Integer = CType(sender, Label).Width
            Dim SHeight As Integer = CType(sender, Label).Height
            Dim SText As String = CType(sender, Label).Text
            Dim SType As String = CType(sender, Label).Tag
            ' Only plain text labels may be edited through the text box.
            Barcode_TXT.Enabled = (SType = "text")
            SO = CType(sender, Label)
            SetRSPosition(SName, [STop], SLeft, SWidth, SHeight)
            Top_NUD.Value = [STop]
            Left_NUD.Value = SLeft
            Width_NUD.Value = SWidth
            Height_NUD.Value = SHeight
            RS1.Visible = True
            Barcode_TXT.Text = SText
            ' Needed because the SetSize calls triggered above reset RS1.Tag to an empty name.
            RS1.Tag = SName
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Grows the frame outward by its border width. With border 2, a label at (50,40) sized 100x30
    ''' gives a frame at (48,38) sized 102x32.
    ''' </summary>
    Private Sub SetRSPosition(ByVal pName As String, ByVal pTop As Integer, pLeft As Integer, pWidth As Integer, pHeight As Integer)
        RS1.Tag = pName
        RS1.Top = pTop - RS1.BorderWidth
        RS1.Left = pLeft - RS1.BorderWidth
        RS1.Width = pWidth + RS1.BorderWidth
        RS1.Height = pHeight + RS1.BorderWidth
    End Sub

    Private Sub TL_BTN_Click(sender As Object, e As EventArgs) Handles TL_BTN.Click
        SO.TextAlign = ContentAlignment.TopLeft
    End Sub

    Private Sub TC_BTN_Click(sender As Object, e As EventArgs) Handles TC_BTN.Click
        SO.TextAlign = ContentAlignment.TopCenter
    End Sub

    Private Sub TR_BTN_Click(sender As Object, e As EventArgs) Handles TR_BTN.Click
        SO.TextAlign = ContentAlignment.TopRight
    End Sub

    Private Sub CL_BTN_Click(sender As Object, e As EventArgs) Handles CL_BTN.Click
        SO.TextAlign = ContentAlignment.MiddleLeft
    End Sub

    Private Sub CC_BTN_Click(sender As Object, e As EventArgs) Handles CC_BTN.Click
        SO.TextAlign = ContentAlignment.MiddleCenter
    End Sub

    Private Sub CR_BTN_Click(sender As Object, e As EventArgs) Handles CR_BTN.Click
        SO.TextAlign = ContentAlignment.MiddleRight
    End Sub

    Private Sub BL_BTN_Click(sender As Object, e As EventArgs) Handles BL_BTN.Click
        SO.TextAlign = ContentAlignment.BottomLeft
    End Sub

    Private Sub BC_BTN_Click(sender As Object, e As EventArgs) Handles BC_BTN.Click
        SO.TextAlign = ContentAlignment.BottomCenter
    End Sub

    Private Sub BR_BTN_Click(sender As Object, e As EventArgs) Handles BR_BTN.Click
        SO.TextAlign = ContentAlignment.BottomRight
    End Sub

    ''' <summary>
    ''' Removes whichever panel control is named in RS1.Tag, hiding the frame first when that is SO.
    ''' Clearing the tag afterwards detaches the frame from the deleted label.
    ''' </summary>
    Private Sub Del_BTN_Click(sender As Object, e As EventArgs) Handles Del_BTN.Click
        If SO.Name = RS1.Tag Then
            RS1.Visible = False
        End If
        For Each SCtntrol As Control In Canvas_PNL.Controls
            If SCtntrol.Name = RS1.Tag Then
                Canvas_PNL.Controls.Remove(SCtntrol)
            End If
        Next
        RS1.Tag = ""
    End Sub

    ''' <summary>
    ''' The dialog starts from SO's current font; any result other than Cancel applies the chosen
    ''' font.
    ''' </summary>
    Private Sub Font_BTN_Click(sender As Object, e As EventArgs) Handles Font_BTN.Click
        FontDialog1.Font = SO.Font
        If FontDialog1.ShowDialog <> DialogResult.Cancel Then
            SO.Font = FontDialog1.Font
        End If


    End Sub

    ''' <summary>
    ''' Only hides the frame; SO stays selected, so the alignment and font buttons still affect it.
    ''' </summary>
    Private Sub Canvas_PNL_Click(sender As Object, e As EventArgs) Handles Canvas_PNL.Click
        RS1.Visible = False
    End Sub

    Private Sub Canvas_PNL_Paint(sender As Object, e As PaintEventArgs) Handles Canvas_PNL.Paint

    End Sub

    ''' <summary>
    ''' The preview dialog raises PrintPage to render the page.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim PD As New PrintDocument()
        PD.PrinterSettings.Copies = Convert.ToInt16(1)
        AddHandler PD.PrintPage, AddressOf pd_PrintPage
        PrintPreviewDialog1.Document = PD
        PrintPreviewDialog1.ShowDialog()

    End Sub

    ''' <summary>
    ''' HasMorePages is never set, so the document has a single page. Panel coordinates are used as
    ''' page coordinates.
    ''' </summary>
    Private Sub pd_PrintPage(ByVal sender As Object, ByVal ev As PrintPageEventArgs)
        Try
            For Each CTL As Control In Canvas_PNL.Controls
                If Not TypeOf CTL Is Label Then
                    ' The shape container that holds the RS1 frame is not printed.
                Else
                    Dim txt As String = CTL.Text
                    Dim ft As New Font(CTL.Font.Name, CTL.Font.Size, CTL.Font.Style)
                    Dim al As String = CType(CType(CTL, Label).TextAlign, String)

                    Dim drawFormat As New StringFormat()
                    ' LineAlignment is vertical and Alignment is horizontal, using StringAlignment
                    ' values 0 Near, 1 Center and 2 Far; BottomRight, for example, becomes Far and
                    ' Far.
                    If al = ContentAlignment.BottomCenter Then
                        drawFormat.LineAlignment = 2
                        drawFormat.Alignment = 1
                    ElseIf al = ContentAlignment.BottomLeft Then
                        drawFormat.LineAlignment = 2
                        drawFormat.Alignment = 0
                    ElseIf al = ContentAlignment.BottomRight Then
                        drawFormat.LineAlignment = 2
                        drawFormat.Alignment = 2
                    ElseIf al = ContentAlignment.MiddleCenter Then
                        drawFormat.LineAlignment = 1
                        drawFormat.Alignment = 1
                    ElseIf al = ContentAlignment.MiddleLeft Then
                        drawFormat.LineAlignment = 1
                        drawFormat.Alignment = 0
                    ElseIf al = ContentAlignment.MiddleRight Then
                        drawFormat.LineAlignment = 1
                        drawFormat.Alignment = 2
                    ElseIf al = ContentAlignment.TopCenter Then
                        drawFormat.LineAlignment = 0
                        drawFormat.Alignment = 1
                    ElseIf al = ContentAlignment.TopLeft Then
                        drawFormat.LineAlignment = 0
                        drawFormat.Alignment = 0
                    ElseIf al = ContentAlignment.TopRight Then
                        drawFormat.LineAlignment = 0
                        drawFormat.Alignment = 2
                    End If
                    Dim rect As RectangleF = New RectangleF(CTL.Location.X, CTL.Location.Y, CTL.Size.Width, CTL.Size.Height)
                    ev.Graphics.DrawString(CTL.Text, ft, Brushes.Black, rect, drawFormat)
                    ' The outline is drawn on the label's rounded bounds, so each field prints
                    ' boxed.
                    ev.Graphics.DrawRectangle(Pens.Black, Rectangle.Round(rect))
                End If
            Next
            ev.Graphics.Dispose()
        Catch ex As Exception

        End Try
    End Sub
End Class
