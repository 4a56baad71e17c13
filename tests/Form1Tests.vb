' One test a job of Form1, run on the form as the program builds it.
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' Closes every form a test left open so the next test starts with an empty
    ''' Application.OpenForms. ToList copies the collection first, because closing a form removes it
    ''' from OpenForms during the loop.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each form As Form In Application.OpenForms.Cast(Of Form).ToList()
            form.Close()
        Next
    End Sub

    ' Runs action and returns the text of the message box that it shows, closing it from a
    ' timer; Nothing when none is shown.
    Private Shared Function MessageOf(action As Action) As String
        Dim message As String = Nothing
        ' The tick runs on the UI thread while the modal message box pumps messages, so a box
        ' shown by action is read and closed within about 50 ms. If action shows no box, message
        ' stays Nothing.
        Dim closer As New Timer With {.Interval = 50}
        AddHandler closer.Tick,
            Sub()
                For Each box As Form In Application.OpenForms.Cast(Of Form).ToList()
                    ' Skips Form1 so only the dialog is read. If action shows several boxes,
                    ' message keeps the last one read.
                    If Not TypeOf box Is Form1 Then
                        ' msgbox_text holds the message in Mono's MessageBox form.
                        message = CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
                        box.Close()
                    End If
                Next
            End Sub
        closer.Start()
        Try
            action()
        Finally
            ' Stopped in Finally so the timer cannot close dialogs of later code, even when action
            ' throws.
            closer.Stop()
        End Try
        Return message
    End Function

    ' Checks row index of list as a user does (check, then select) and returns the message shown.
    Private Shared Function CheckRow(list As CheckedListBox, index As Integer, Optional check As Boolean = True) As String
        Return MessageOf(Sub()
                             ' With check:=False the row is unchecked instead, which lets a test
                             ' see that unchecking shows no message.
                             list.SetItemChecked(index, check)
                             list.SelectedIndex = index
                         End Sub)
    End Function

    Private Shared Function Shown() As Form1
        ' Every call builds a new form, so a test that needs a clean state calls Shown again
        ' rather than reusing a form.
        Dim form As New Form1()
        form.Show()
        Return form
    End Function

    ' Checks the shape and condition rows, fills the size boxes with length (and across) and
    ' both known-condition boxes with known, then presses Button4.
    Private Shared Function Compute(shape As Integer, condition As Integer, length As String, across As String, known As String) As Form1
        Dim form = Shown()
        CheckRow(form.CheckedListBox1, shape)
        CheckRow(form.CheckedListBox2, condition)
        ' Every size box is filled whatever the shape, so one helper serves circle, ellipse and
        ' rectangle. For the circle, across is passed as an empty string.
        form.Radius.Text = length
        form.EllipseL.Text = length
        form.RectangleL.Text = length
        form.EllipseS.Text = across
        form.RectangleW.Text = across
        ' Known goes into both HeightH and SpecificG, so the chosen condition finds its input
        ' whichever row was checked.
        form.HeightH.Text = known
        form.SpecificG.Text = known
        form.Button4.PerformClick()
        Return form
    End Function

    <Fact>
    Public Sub StartOpensForm1WithItsDiagram()
        Dim diagram As Drawing.Image = Nothing
        Dim closer As New Timer With {.Interval = 200}
        AddHandler closer.Tick,
            Sub()
                ' Stopping first makes the tick run once. Closing the form lets the entry point's
                ' Invoke below return.
                closer.Stop()
                Dim form = CType(Application.OpenForms(0), Form1)
                diagram = form.PictureBox2.Image
                form.Close()
            End Sub
        closer.Start()
        GetType(Form1).Assembly.EntryPoint.Invoke(Nothing, Nothing)
        Assert.NotNull(diagram)
    End Sub

    <Fact>
    Public Sub KnownConditionShowsItsInputAndResultBoxes()
        Dim form = Shown()
        ' Unchecking row 0 shows no message and leaves the height box hidden.
        Assert.Null(CheckRow(form.CheckedListBox2, 0, check:=False))
        Assert.False(form.HeightH.Visible)

        form = Shown()
        Assert.Equal("選定 : 浮體高度", CheckRow(form.CheckedListBox2, 0))
        Assert.True(form.HeightH.Visible AndAlso form.Label10.Visible AndAlso form.SafeSpecificG.Visible AndAlso form.Label5.Visible)
        Assert.False(form.SpecificG.Visible OrElse form.SafeHeightH.Visible)

        form = Shown()
        Assert.Equal("選定 : 浮體比重", CheckRow(form.CheckedListBox2, 1))
        Assert.True(form.SpecificG.Visible AndAlso form.Label31.Visible AndAlso form.SafeHeightH.Visible AndAlso form.Label6.Visible)
        Assert.False(form.HeightH.Visible OrElse form.SafeSpecificG.Visible)
    End Sub

    <Fact>
    Public Sub SectionShapeShowsItsPictureAndSizeBoxes()
        Dim messages = {"選定 : 圓  形", "選定 : 橢  圓", "選定 : 矩  形"}
        For shape = 0 To 2
            Dim form = Shown()
            Assert.Equal(messages(shape), CheckRow(form.CheckedListBox1, shape))
            Assert.NotNull(form.PictureBox1.Image)
            ' Each entry is True only when every box and label of that shape's group is visible.
            Dim visible = {form.Radius.Visible, form.EllipseL.Visible AndAlso form.EllipseS.Visible AndAlso form.Label9.Visible AndAlso form.Label11.Visible,
                         form.RectangleL.Visible AndAlso form.RectangleW.Visible AndAlso form.Label13.Visible AndAlso form.Label12.Visible}
            ' Equal first and last True indexes prove exactly one group shows, e.g. rectangle
            ' gives {False, False, True}, so both indexes are 2.
            Assert.Equal(shape, Array.IndexOf(visible, True))
            Assert.Equal(shape, Array.LastIndexOf(visible, True))
        Next
    End Sub

    <Fact>
    Public Sub SpecificGravityGivesHighestStableHeight()
        ' Circle of radius 1 with specific gravity 0.5 gives the highest stable height 1.41.
        Dim form = Compute(0, 1, "1", "", "0.5")
        Assert.Equal("1.41", form.SafeHeightH.Text)
    End Sub

    <Fact>
    Public Sub HeightGivesLeastStableSpecificGravity()
        Dim form = Compute(0, 0, "1", "", "2")
        Assert.Equal("0.85", form.SafeSpecificG.Text)
    End Sub

    <Fact>
    Public Sub ReEnterHidesAndClearsTheBoxesAndUnchecksBothLists()
        ' Fills the form with a computed result first, so the reset has something to clear.
        Dim form = Compute(0, 1, "1", "", "0.5")
        form.Button2.PerformClick()
        Assert.Equal(0, form.CheckedListBox1.CheckedItems.Count + form.CheckedListBox2.CheckedItems.Count)
        Assert.False(form.Radius.Visible OrElse form.Label8.Visible OrElse form.SpecificG.Visible OrElse form.Label31.Visible OrElse form.SafeHeightH.Visible OrElse form.Label6.Visible)
        Assert.Equal("", form.SafeHeightH.Text)
        ' The reset leaves a single space in input boxes but an empty string in the result box.
        Assert.Equal(" ", form.SpecificG.Text)
        Assert.Equal(" ", form.Radius.Text)
    End Sub

    ' Ellipse: A = π·a·b and I0 = π·b·a³/4, so I0/A = a²/4 with a the short semi-axis.
    ' Rectangle: A = a·b and I0 = a·b³/12, so I0/A = b²/12 with b the width.
    <Theory>
    <InlineData(1, 1, "3", "2", "0.5", "2.83")>
    <InlineData(1, 0, "3", "2", "5", "0.91")>
    <InlineData(2, 1, "4", "2", "0.5", "1.63")>
    <InlineData(2, 0, "4", "2", "2", "0.79")>
    Public Sub EllipseAndRectangleUseTheirOwnAreaAndMoment(shape As Integer, condition As Integer, length As String, across As String, known As String, expected As String)
        Dim form = Compute(shape, condition, length, across, known)
        ' Condition 1 supplies the specific gravity, so the answer is the safe height; condition 0
        ' supplies the height, so the answer is the safe specific gravity.
        Assert.Equal(expected, If(condition = 1, form.SafeHeightH.Text, form.SafeSpecificG.Text))
    End Sub

    <Fact>
    Public Sub EmptyBoxReportsInvalidInputAndWritesNoResult()
        Dim form = Shown()
        ' The radius box is left untouched, so pressing Button4 reports invalid input instead of
        ' computing.
        CheckRow(form.CheckedListBox1, 0)
        CheckRow(form.CheckedListBox2, 1)
        form.SpecificG.Text = "0.5"
        Assert.Equal("輸入錯誤 : 請輸入數值", MessageOf(Sub() form.Button4.PerformClick()))
        Assert.Equal("", form.SafeHeightH.Text)
    End Sub
End Class
