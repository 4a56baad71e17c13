' Computes one of two values for a body with a circle, ellipse or rectangle cross-section, using
' its area A and second moment I0: a height from a given specific gravity, or a specific gravity
' from a given height. CheckedListBox1 selects the shape, loads its picture and reveals its
' dimension boxes. CheckedListBox2 selects which value is given and reveals the input and result
' boxes. Button4 reads the last checked item of each list, parses the visible inputs and writes
' the result with two decimals. Button2 hides those controls again, blanks them and unchecks both
' lists.
Option Strict On
Option Explicit On

Public Class Form1
    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click

    End Sub

#Region "已知"

    ''' <summary>
    ''' Runs when the selection changes. The loop leaves S2 holding the last checked item in list
    ''' order, so with several items checked only that one decides what appears. S1 keeps the
    ''' accumulated "選定:" lines only when S2 matches neither known item; otherwise it is replaced by
    ''' the Chinese name.
    ''' </summary>
    Private Sub CheckedListBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CheckedListBox2.SelectedIndexChanged
        If CheckedListBox2.CheckedItems.Count <> 0 Then ' 如果有選項
            Dim i As Integer
            Dim S1 As String
            Dim S2 As String
            S1 = ""
            S2 = ""

            For i = 0 To CheckedListBox2.CheckedItems.Count - 1 '統計顯示
                S1 = S1 & "選定:" & CheckedListBox2.CheckedItems(i).ToString & vbCrLf
                S2 = CheckedListBox2.CheckedItems(i).ToString
            Next i

            ' These controls are only shown here and are hidden again only by Button2_Click_1.
            ' HeightH and SpecificG sit at almost the same spot, so if both items are checked they
            ' overlap.
            If S2 = "Ciylinder Height" Then
                S1 = "浮體高度"
                Label10.Visible = True
                HeightH.Visible = True
                Label5.Visible = True
                SafeSpecificG.Visible = True
            End If
            If S2 = "Ciylinder Specific Gravity" Then
                S1 = "浮體比重"
                Label31.Visible = True
                SpecificG.Visible = True
                Label6.Visible = True
                SafeHeightH.Visible = True
            End If

            S1 = "選定 : " & S1
            MessageBox.Show(S1)

        End If
    End Sub

    ''' <summary>
    ''' Uses the same last-checked-item rule as above. The image path is built for any S2, so an
    ''' item outside the three known shapes still tries to load a jpg of its own name, while
    ''' dimension boxes appear only for the three known names.
    ''' </summary>
    Private Sub CheckedListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CheckedListBox1.SelectedIndexChanged
        If CheckedListBox1.CheckedItems.Count <> 0 Then ' 如果有選項
            Dim i As Integer
            Dim S1 As String
            Dim S2 As String
            Dim fileText As String
            S1 = ""
            S2 = ""

            For i = 0 To CheckedListBox1.CheckedItems.Count - 1 '統計顯示
                S1 = S1 & "選定:" & CheckedListBox1.CheckedItems(i).ToString & vbCrLf
                S2 = CheckedListBox1.CheckedItems(i).ToString
            Next i
            If S2 = "Circle" Then
                S1 = "圓  形"
            End If
            If S2 = "Ellipse" Then
                S1 = "橢  圓"
            End If
            If S2 = "Rectangle" Then
                S1 = "矩  形"
            End If
            fileText = "jpg/" & S2 & ".jpg"
            ' This relative path resolves against the working directory. A missing file throws an
            ' exception here. The image it replaces is disposed, which releases its file.
            Dim oldImage As Image = PictureBox1.Image
            PictureBox1.Image = Image.FromFile(fileText)
            If oldImage IsNot Nothing Then oldImage.Dispose()
            S1 = "選定 : " & S1
            MessageBox.Show(S1)
            ' Nothing here hides another shape's boxes, so checking a second shape later leaves
            ' both sets visible until Button2 resets them.
            If S2 = "Circle" Then
                Label8.Visible = True
                Radius.Visible = True
            End If
            If S2 = "Ellipse" Then
                Label9.Visible = True
                EllipseL.Visible = True
                Label11.Visible = True
                EllipseS.Visible = True
            End If
            If S2 = "Rectangle" Then
                Label13.Visible = True
                RectangleL.Visible = True
                Label12.Visible = True
                RectangleW.Visible = True
            End If
        End If

    End Sub


#End Region

    Private Sub Label2_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Label3_Click(sender As Object, e As EventArgs) Handles Label3.Click

    End Sub

    Private Sub Label14_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub TextBox3_TextChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Hides every control that the selection handlers reveal, empties the inputs and results, and
    ''' unchecks both lists, so a shape and a mode must be chosen again before Button4 can compute.
    ''' </summary>
    Private Sub Button2_Click_1(sender As Object, e As EventArgs) Handles Button2.Click
        Label10.Visible = False
        HeightH.Visible = False
        Label5.Visible = False
        SafeSpecificG.Visible = False
        Label31.Visible = False
        SpecificG.Visible = False
        Label6.Visible = False
        SafeHeightH.Visible = False
        HeightH.Text = ""
        SpecificG.Text = ""
        SafeSpecificG.Text = ""
        SafeHeightH.Text = ""
        ' After a reset these boxes hold a single space, so 計算 reports invalid input until the
        ' user types a new value.
        SpecificG.Text = " "
        Radius.Text = " "
        RectangleL.Text = " "
        RectangleW.Text = " "
        EllipseL.Text = " "
        EllipseS.Text = " "
        Label8.Visible = False
        Radius.Visible = False
        Label9.Visible = False
        EllipseL.Visible = False
        Label11.Visible = False
        EllipseS.Visible = False
        Label13.Visible = False
        RectangleL.Visible = False
        Label12.Visible = False
        RectangleW.Visible = False
        For i As Integer = 0 To CheckedListBox1.Items.Count - 1
            CheckedListBox1.SetItemChecked(i, False)
        Next
        For i As Integer = 0 To CheckedListBox2.Items.Count - 1
            CheckedListBox2.SetItemChecked(i, False)
        Next

    End Sub

    ''' <summary>
    ''' Only the last checked item of each list counts. If no mode is checked, neither branch runs
    ''' and nothing is shown. If no shape is checked, A and I0 stay 0 and the result is NaN.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim i As Integer
        Dim S2 As String
        Dim S3 As String
        Dim R, G, A, I0, B, L, HH As Double
        S2 = ""
        S3 = ""

        For i = 0 To CheckedListBox1.CheckedItems.Count - 1 '統計顯示
            S2 = CheckedListBox1.CheckedItems(i).ToString
        Next i
        For i = 0 To CheckedListBox2.CheckedItems.Count - 1 '統計顯示
            S3 = CheckedListBox2.CheckedItems(i).ToString
        Next i

        Try
            If S3 = "Ciylinder Specific Gravity" Then
                ' Double.Parse follows the current culture. It throws FormatException on empty or
                ' non-numeric text, which the Catch below reports.
                G = Double.Parse(SpecificG.Text)


                If S2 = "Circle" Then
                    R = Double.Parse(Radius.Text)
                    ' For a circle A = πR² and I0 = πR⁴/4, so R = 1 gives A ≈ 3.14 and I0 ≈ 0.785.
                    A = Math.PI * R * R
                    I0 = Math.PI * R ^ 4 / 4
                End If
                If S2 = "Ellipse" Then
                    B = Double.Parse(EllipseL.Text)
                    L = Double.Parse(EllipseS.Text)
                    A = Math.PI * L * B
                    ' I0 cubes the EllipseS value (L) and uses EllipseL (B) linearly, so swapping
                    ' the two boxes changes I0 but not A.
                    I0 = Math.PI * B * L ^ 3 / 4
                End If
                If S2 = "Rectangle" Then
                    L = Double.Parse(RectangleL.Text)
                    B = Double.Parse(RectangleW.Text)
                    A = L * B
                    ' I0 cubes the width B, not the length L: L = 2 and B = 1 give A = 2 and I0 =
                    ' 1/6.
                    I0 = L * B ^ 3 / 12
                End If

                ' Solves G(1−G) = 2·I0/(A·HH²) for HH. With the circle R = 1 and G = 0.5 this is
                ' sqrt(2·0.785/0.5/0.5/3.14) = √2, shown as "1.41". A G of 0 or 1 divides by zero
                ' and gives Infinity, and a G outside 0 to 1 gives NaN; neither throws, so the
                ' Catch does not report them.
                HH = Math.Sqrt(2 * I0 / G / (1 - G) / A)

                SafeHeightH.Text = HH.ToString("f2")
            End If

            If S3 = "Ciylinder Height" Then
                HH = Double.Parse(HeightH.Text)


                If S2 = "Circle" Then
                    R = Double.Parse(Radius.Text)
                    A = Math.PI * R * R
                    I0 = Math.PI * R ^ 4 / 4
                End If
                If S2 = "Ellipse" Then
                    B = Double.Parse(EllipseL.Text)
                    L = Double.Parse(EllipseS.Text)
                    A = Math.PI * L * B
                    I0 = Math.PI * B * L ^ 3 / 4
                End If
                If S2 = "Rectangle" Then
                    L = Double.Parse(RectangleL.Text)
                    B = Double.Parse(RectangleW.Text)
                    A = L * B
                    I0 = L * B ^ 3 / 12
                End If

                ' Takes the larger root of the same quadratic, so G is at least 0.5 whenever it is
                ' defined. With HH = √2 and the circle R = 1, 8·0.785/(2·3.14) = 1, the root is 0
                ' and G = 0.50. When 8·I0 exceeds HH²·A the root is NaN and that text is written.
                G = (1 + Math.Sqrt(1 - (8 * I0 / (HH * HH * A)))) / 2

                SafeSpecificG.Text = G.ToString("f2")
            End If
        Catch ex As FormatException
            MessageBox.Show("輸入錯誤 : 請輸入數值")
        End Try

    End Sub

    Private Sub Label19_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub TotalForce_TextChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub Label11_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Stable2_TextChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub Label10_Click(sender As Object, e As EventArgs) Handles Label10.Click

    End Sub

    Private Sub Label31_Click(sender As Object, e As EventArgs) Handles Label31.Click

    End Sub

    ''' <summary>
    ''' These handlers are empty, so editing HeightH or SpecificG starts no calculation; results
    ''' change only when Button4 is clicked.
    ''' </summary>
    Private Sub HeightH_TextChanged(sender As Object, e As EventArgs) Handles HeightH.TextChanged

    End Sub

    Private Sub SpecificG_TextChanged(sender As Object, e As EventArgs) Handles SpecificG.TextChanged

    End Sub
End Class
