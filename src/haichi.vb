''' <summary>
''' Places a grid of mondai items on a canvas and gathers their answers. The constructor fixes the
''' row and column counts; naraberu loads every cell first, then checks each one, writing its text
''' into kaito at the cell's index. It returns False if any load or check fails, but still handles
''' every cell.
''' </summary>
Public Class haichi

    Dim m_gyo As Integer
    Dim m_retu As Integer


    Public Sub New(ByVal mgyo, ByVal mretu)
        m_gyo = mgyo
        m_retu = mretu
    End Sub

    Public Function naraberu(ByVal frm As Object, ByVal canvas As Object, ByVal bai As Object, ByRef kaito() As String, ByVal tflg As Object) As Boolean
        Dim i As Integer
        Dim j As Integer

        Dim r As Rectangle
        Dim c(50) As mondai

        Dim tt As String = ""
        Dim flg As Boolean
        r.Height = 100 * bai
        r.Width = 150 * bai

        naraberu = True

        For i = 0 To m_gyo - 1
            For j = 0 To m_retu - 1

                ' Cells are 200 apart across and 150 down, offset 30, all scaled by bai: with i=1
                ' and bai=1.8, X is 414.
                r.X = (i * 200 + 30) * bai
                r.Y = (j * 150 + 30) * bai

                ' Cells are stored row-major: with m_retu=3, i=1 and j=2 give index 5.
                c(j + i * m_retu) = New mondai(frm, r)

                flg = c(j + i * m_retu).gazoload(frm, canvas, bai, tflg)
                If flg = False Then
                    naraberu = False
                End If

            Next j
        Next i

        For i = 0 To m_gyo - 1
            For j = 0 To m_retu - 1

                If c(j + i * m_retu).tasikame(tt) = -1 Then
                    naraberu = False
                End If
                kaito(j + i * m_retu) = tt

            Next j
        Next i


    End Function
End Class
