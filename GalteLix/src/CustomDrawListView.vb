Public Class CustomDrawListView
    Inherits ListView

    Public Sub New()
        ' Without owner draw, the DrawColumnHeader, DrawItem and DrawSubItem handlers below are
        ' never raised.
        Me.OwnerDraw = True

    End Sub
    Private Sub ListViewColoredHeaders_DrawColumnHeader( _
                ByVal sender As Object, _
                ByVal e As DrawListViewColumnHeaderEventArgs) Handles Me.DrawColumnHeader


        ' Selection of the background color based on the column index
        Dim fillPaint As Brush
        ' The font is created for each header paint and disposed by Using. The brushes and pens
        ' are the shared stock ones and are not disposed here.
        Using myFont As New Font("Arial", 10, FontStyle.Bold)
            If e.ColumnIndex = 0 Then
                fillPaint = Brushes.Brown
            Else
                fillPaint = Brushes.Brown
            End If


            ' Filling the header
            e.Graphics.FillRectangle(fillPaint, e.Bounds)

            ' Defining the right side mark with white and green
            Dim headerRight As Integer = e.Bounds.Right - 2
            Dim headerTop As Integer = e.Bounds.Top
            Dim headerBottom As Integer = e.Bounds.Bottom
            ' Rectangle.Right is one past the last pixel, so the white and green lines fall on the
            ' last two columns inside the header. A 100 pixel wide header at x 0 gets them at x 98
            ' and 99.
            e.Graphics.DrawLine(Pens.White, headerRight, headerTop, headerRight, headerBottom)
            e.Graphics.DrawLine(Pens.Green, headerRight + 1, headerTop, headerRight + 1, headerBottom)


            ' Draw the header text on its preferred position with a white color
            e.Graphics.DrawString(e.Header.Text, myFont, Brushes.White, e.Bounds)
        End Using

        ' Set to false that the text is not drawn twice
        e.DrawDefault = False


    End Sub 'ListViewColoredHeaders_DrawColumnHeader

    ''' <summary>
    ''' With OwnerDraw set, items stay blank unless they ask for default drawing, so only the
    ''' headers are custom painted.
    ''' </summary>
    Private Sub ListViewColoredHeaders_DrawItem( _
                ByVal sender As Object, _
                ByVal e As DrawListViewItemEventArgs) Handles Me.DrawItem


        ' Let Windows handle the body of the ListView
        e.DrawDefault = True

    End Sub 'ListViewColoredHeaders_DrawItem

    ''' <summary>
    ''' In details view the cells are drawn through this event, so it also needs default drawing.
    ''' </summary>
    Private Sub ListViewColoredHeaders_DrawSubItem( _
                ByVal sender As Object, _
                ByVal e As DrawListViewSubItemEventArgs) Handles Me.DrawSubItem

        ' Handle subitems
        e.DrawDefault = True

    End Sub 'ListViewColoredHeaders_DrawSubItem
End Class
