''' <summary>
''' Gathers buttons, singly or from a whole control tree, and reports any of their clicks as one
''' Click event carrying that button's position in Btns.
''' </summary>
Public Class ArrayButton


    Public Event Click(i As Integer)
    Public Btns As New List(Of Button)

    Public Sub Add(btn As Button)
        Btns.Add(btn)
        AddHandler btn.Click, AddressOf funcClick
    End Sub

    '再帰的に呼んで、中に含まれるButtonのイベントハンドラの登録
    Public Sub AddRange(hParent As Control)
        For Each c As Control In hParent.Controls
            If c.HasChildren Then
                ' Nested containers are searched depth-first, so indexes follow that visiting
                ' order.
                AddRange(c)
            End If
            If TypeOf c Is Button Then
                Btns.Add(c)
                AddHandler c.Click, AddressOf funcClick
            End If
        Next
    End Sub

    Private Sub funcClick(sender As Object, e As EventArgs)
        ' A button added twice raises Click twice, each time with its first index.
        RaiseEvent Click(Btns.IndexOf(sender))
    End Sub
End Class
