' Defines WinForms controls and grid pieces for a list of downloadable items. A row subclass fills
' its cells in a fixed column order from an item's name, kind, size, path and URL. A progress cell
' paints an integer percentage as a bar with text, and a grid subclass treats one column as a
' single-choice radio group. The grid's click and paint overrides both read a cell's formatted
' text to decide whether it is the chosen radio entry. A borderless close button with a locked
' size and preset colours is also provided.
Imports System.ComponentModel
Imports System.IO
Imports System.Windows.Forms
Imports System.Threading

''' <summary>
''' Cells are added in a fixed sequence: checkbox, icon, name, type, size, progress, status text,
''' then two action icons. The hosting grid's columns must match that order and count.
''' </summary>
Public Class DataGridViewRowEX
    Inherits DataGridViewRow
    ''' <summary>
    ''' Each row owns its own source, and _Token is taken from it in the constructor, so cancelling
    ''' this source signals only work holding this row's token.
    ''' </summary>
    Public cts As New CancellationTokenSource
    Public Property _Token As CancellationToken
    Public Property _Name As String
    Public Property _Type As String
    Public Property _Size As String
    Public Property _Path As String
    Public Property _DownloadUrl As String

    Sub New(ByVal name As String, ByVal type As String, size As String,
            path As String, downloadurl As String)
        Me._Name = name
        ' Any kind other than "file" or "dir" is stored as "Root". For example, an empty string
        ' gives _Type "Root".
        Select Case type
            Case "file"
                Me._Type = type
            Case "dir"
                Me._Type = type
            Case Else
                Me._Type = "Root"
        End Select
        Me._Size = size
        Me._Path = path
        Me._DownloadUrl = downloadurl
        Me._Token = cts.Token

        Me.Cells.Add(New DataGridViewCheckBoxCell() With {.Value = True})

        ' The first two branches test the raw type argument and the last tests _Type. Because
        ' every other value was mapped to Root, exactly one icon cell is added.
        If type = "file" Then
            Me.Cells.Add(New DataGridViewImageCell With {.ValueType = GetType(Byte()),
                                                         .Value = ImageToByteArray(My.Resources.document16)})
        ElseIf type = "dir" Then
            Me.Cells.Add(New DataGridViewImageCell With {.ValueType = GetType(Byte()),
                                                         .Value = ImageToByteArray(My.Resources.folder16)})
        ElseIf Me._Type = "Root" Then
            Me.Cells.Add(New DataGridViewImageCell With {.ValueType = GetType(Byte()),
                                                         .Value = ImageToByteArray(My.Resources.homepage_16)})
        End If

        Me.Cells.Add(New DataGridViewTextBoxCell() With {.Value = Me._Name})
        Me.Cells.Add(New DataGridViewTextBoxCell() With {.Value = Me._Type})
        Me.Cells.Add(New DataGridViewTextBoxCell() With {.Value = Me._Size})
        ' Progress starts at 0, which paints as plain "0%" text with no bar.
        Me.Cells.Add(New DataGridViewProgressCell() With {.Value = 0})
        Me.Cells.Add(New DataGridViewTextBoxCell() With {.Value = "Idle"})

        ' Folders and the root get blank images in both action columns, so only file rows show the
        ' download and cancel icons.
        If Me._Type = "dir" OrElse Me._Type = "Root" Then
            Me.Cells.Add(New DataGridViewImageCell With {.ValueType = GetType(Byte()),
                                                         .Value = ImageToByteArray(My.Resources.EmptyPng)})
            Me.Cells.Add(New DataGridViewImageCell With {.ValueType = GetType(Byte()),
                                                         .Value = ImageToByteArray(My.Resources.EmptyPng)})
        Else
            Me.Cells.Add(New DataGridViewImageCell With {.ValueType = GetType(Byte()),
                                                         .Value = ImageToByteArray(My.Resources.downloading_16)})
            Me.Cells.Add(New DataGridViewImageCell With {.ValueType = GetType(Byte()),
                                                         .Value = ImageToByteArray(My.Resources.cancel_16)})
        End If

    End Sub

    ''' <summary>
    ''' Re-encodes the image in its own RawFormat and returns the bytes, matching the Byte() value
    ''' type given to the image cells above.
    ''' </summary>
    Function ImageToByteArray(imageIn As Image) As Byte()
        Using ms = New MemoryStream()
            imageIn.Save(ms, imageIn.RawFormat)
            Return ms.ToArray()
        End Using
    End Function

End Class
Public Class CloseBtn
    Inherits Button
    Public Sub New()
        Me.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Me.BackColor = Color.White
        Me.BackgroundImageLayout = ImageLayout.Center
        Me.Cursor = Cursors.Hand
        ' On a form shown as a dialog, clicking this button sets the form's result to Cancel,
        ' which closes the form.
        Me.DialogResult = DialogResult.Cancel
        Me.FlatAppearance.BorderColor = Color.FromArgb(215, 231, 253)
        Me.FlatAppearance.BorderSize = 0
        Me.FlatAppearance.MouseDownBackColor = Color.FromArgb(207, 0, 15)
        Me.FlatAppearance.MouseOverBackColor = Color.FromArgb(231, 76, 60)
        Me.FlatStyle = FlatStyle.Flat
        Me.Image = Image.FromStream(New IO.MemoryStream(Convert.FromBase64String("iVBORw0KGgoAAAANSUhEUgAAABAAAAAQCAYAAAAf8/9hAAAA5UlEQVQ4T2NkoBAwUqifAcUAg/77AuwsX+JP5upOxGaw+aQrBT//ci+4UKj4ASYPNwCkmY3ly36ggAHD//8LTubpJSIbYjb50gJGBsb4/wwMF3794XGEGQI3AGQ6A+P/frgmJENgmhFyjIUn83QmgPgoXsBU+H8BWBMjYwJM83+G/wtP5erB+RiBiGEIkj/QNWO4AKYWmyHYNJNkALaAxWoAPi9gMwRvIIKcDbGFMR5b7KC4AD0akf1MVDRCE9IBoJP0sQUYUkK6CExIDhgJCeQccFJm/poASyToyRlvUiY3U1GcGwGUgoYRSqeO8wAAAABJRU5ErkJggg==")))
        Me.Name = "Button_close"
        Me.Size = New Size(52, 26)
        Me.TabIndex = 10
        Me.UseVisualStyleBackColor = False
        ' Equal minimum and maximum sizes keep anchoring and layout from stretching the button.
        Me.MaximumSize = New Size(52, 26)
        Me.MinimumSize = New Size(52, 26)
        Me.Text = String.Empty
    End Sub
End Class
Public Class CrumbEX
    Inherits DeQma.BreadcrumbBar.BreadcrumbBar
End Class
Public Class DataGridViewProgressColumn
    Inherits DataGridViewImageColumn

    Public Sub New()
        ' New rows added to this column get a progress cell.
        CellTemplate = New DataGridViewProgressCell()
    End Sub

End Class
Public Class DataGridViewProgressCell
    Inherits DataGridViewImageCell

    Public Sub New()
        ' The value is a whole-number percentage, which Paint reads with CInt.
        ValueType = GetType(Integer)
    End Sub

    ''' <summary>
    ''' Returns one shared 1x1 bitmap for every cell. The base image cell then paints a blank
    ''' picture instead of trying to treat the integer as an image, and Paint draws the progress
    ''' over it.
    ''' </summary>
    Protected Overrides Function GetFormattedValue(value As Object, rowIndex As Integer, ByRef cellStyle As DataGridViewCellStyle, valueTypeConverter As TypeConverter, formattedValueTypeConverter As TypeConverter, context As DataGridViewDataErrorContexts) As Object
        Static cache As New Bitmap(1, 1, Imaging.PixelFormat.Format32bppArgb)
        Return cache
    End Function

    Protected Overrides Sub Paint(g As Graphics, clipBounds As Rectangle, cellBounds As Rectangle, rowIndex As Integer, cellState As DataGridViewElementStates, value As Object, formattedValue As Object, errorText As String, cellStyle As DataGridViewCellStyle, advancedBorderStyle As DataGridViewAdvancedBorderStyle, paintParts As DataGridViewPaintParts)
        Dim percent As Integer = CInt(value)
        ' Example: value 45 gives 0.45, and in a 100 px wide cell the bar is 0.45 * 100 - 4 = 41
        ' px wide, inset 2 px from the top-left corner.
        Dim progressVal = CType(percent / 100, Single)
        Dim baseBrush As Brush = New SolidBrush(cellStyle.BackColor)
        Dim progressBrush As Brush = New SolidBrush(cellStyle.ForeColor)
        MyBase.Paint(g, clipBounds, cellBounds, rowIndex, cellState, value, formattedValue, errorText, cellStyle, advancedBorderStyle, paintParts)
        ' A zero or negative percentage draws no bar, only text. The text colour then depends on
        ' whether the grid's current cell is on this row.
        If progressVal > 0 Then ' Draw the progress bar 
            g.FillRectangle(New SolidBrush(Color.FromArgb(163, 189, 242)),
                            cellBounds.X + 2,
                            cellBounds.Y + 2,
                            CType((progressVal * (cellBounds.Width)) - 4, Integer),
                            (cellBounds.Height) - 4)
            g.DrawString(percent.ToString & "%", cellStyle.Font, progressBrush, cellBounds.X + 6, cellBounds.Y + 2)
        Else
            ' Check if the cell is selected and choose the corrct brush for the text 
            If Me.DataGridView.CurrentCell IsNot Nothing AndAlso Me.DataGridView.CurrentCell.RowIndex = rowIndex Then
                g.DrawString(percent.ToString & "%", cellStyle.Font, New SolidBrush(cellStyle.SelectionForeColor), cellBounds.X + 6, cellBounds.Y + 2)
            Else
                g.DrawString(percent.ToString & "%", cellStyle.Font, progressBrush, cellBounds.X + 6, cellBounds.Y + 2)
            End If
        End If
    End Sub

End Class
Public Class DataGridViewRadioButtonColumn
    Inherits DataGridViewTextBoxColumn

    Public Sub New()
        Me.ReadOnly = True
    End Sub

    ''' <summary>
    ''' Target height of the radio glyph, used to shrink the cell bounds vertically so the glyph
    ''' sits centred.
    ''' </summary>
    Friend Const radioButtonSize As Integer = 14

    ''' <summary>
    ''' Fills the cell, inset by 1 px, with a light blue background, then draws the radio glyph
    ''' checked or unchecked. Example: a 24 px cell becomes 22 px after the inset, then is inflated
    ''' by -(22 - 14) / 2 = -4 on each side, leaving 14 px.
    ''' </summary>
    Friend Shared Sub Paint(ByVal g As Graphics, ByVal cellBounds As Rectangle, ByVal state As Boolean)
        cellBounds.Inflate(-1, -1)
        Dim clrColor As Color = Color.FromArgb(191, 216, 252)
        Dim brushBackgroundColor As Brush = New SolidBrush(clrColor)
        g.FillRectangle(brushBackgroundColor, cellBounds)

        ' center radiobutton vertically
        cellBounds.Inflate(0, CInt(-((cellBounds.Height - radioButtonSize) / 2)))

        ControlPaint.DrawRadioButton(g, cellBounds,
            If(state, ButtonState.Checked, ButtonState.Normal))
        brushBackgroundColor.Dispose()
    End Sub

End Class

Public Class CustomDataGridView
    Inherits DataGridView
    ''' <summary>
    ''' Clicking an empty radio cell clears that column in every row and then marks the clicked cell
    ''' "Selected", so at most one row holds non-empty text. Clicking a cell that is already
    ''' selected changes nothing.
    ''' </summary>
    Protected Overrides Sub OnCellClick(ByVal e As DataGridViewCellEventArgs)
        If e.RowIndex > -1 AndAlso e.ColumnIndex > -1 Then
            Dim cell As DataGridViewCell = Me(e.ColumnIndex, e.RowIndex)
            If TypeOf cell.OwningColumn Is DataGridViewRadioButtonColumn Then
                If cell.FormattedValue.ToString.Length = 0 Then
                    For x = 0 To RowCount - 1
                        Me(e.ColumnIndex, x).Value = String.Empty
                    Next
                    cell.Value = "Selected"
                End If
            End If
        End If
        MyBase.OnCellClick(e)
    End Sub
    Protected Overrides Sub OnCellPainting(ByVal e As DataGridViewCellPaintingEventArgs)
        ' Only data cells in radio columns are custom painted; header cells (index -1) and other
        ' columns fall through to default painting.
        If e.RowIndex > -1 AndAlso e.ColumnIndex > -1 AndAlso TypeOf Me.Columns(e.ColumnIndex) Is DataGridViewRadioButtonColumn Then
            e.PaintBackground(e.CellBounds, True)
            ' Non-empty formatted text means the row is checked.
            DataGridViewRadioButtonColumn.Paint(e.Graphics, e.CellBounds, e.FormattedValue.ToString.Length > 0)
            ' Setting Handled stops the grid from drawing the cell's text over the radio glyph.
            e.Handled = True
        End If
        MyBase.OnCellPainting(e)
    End Sub
End Class
