''' <summary>
''' Builds the Autoclicker form and checks its layout, its Control-typed properties and its
''' disposal. The client area is split into a three-by-three grid, and PanelNames supplies the
''' seventeen control names each cell must hold, so bounds are checked per cell and then overlap
''' across all controls. Each test creates its own form, so no state is shared.
''' </summary>
Public Class AutoclickerTests

    ''' <summary>
    ''' Panel n holds WebBrowser n, ListBox n, Button 2n and 2n+1, TextBox 5n-4 to 5n and Label 8n-2 to 8n+5.
    ''' </summary>
    Private Shared Function PanelNames(ByVal n As Integer) As String()
        ' For n = 2 this yields WebBrowser2, ListBox2, Button4 and Button5, then TextBox6 to
        ' TextBox10 and Label14 to Label21.
        Dim names As New System.Collections.Generic.List(Of String) From {"WebBrowser" & n, "ListBox" & n, "Button" & 2 * n, "Button" & 2 * n + 1}
        For i As Integer = 0 To 7
            If i < 5 Then names.Add("TextBox" & 5 * n - 4 + i)
            names.Add("Label" & 8 * n - 2 + i)
        Next
        Return names.ToArray()
    End Function

    <Fact>
    Public Sub StartShowsNinePanelsInAGridWithoutOverlap()
        Using form As New Autoclicker
            Assert.Equal("Autoclicker", form.Text)
            ' Seventeen names per panel times nine panels, so the form holds exactly the grid's
            ' controls and nothing else.
            Assert.Equal(9 * 17, form.Controls.Count)
            Assert.InRange(form.ClientSize.Width, 1, 1280)
            Assert.InRange(form.ClientSize.Height, 1, 960)
            ' Integer division drops any remainder, so a 1280-wide client gives cells 426 pixels
            ' wide.
            Dim cell As New System.Drawing.Size(form.ClientSize.Width \ 3, form.ClientSize.Height \ 3)
            For n As Integer = 1 To 9
                ' Panels run left to right, then down; n = 5 gives column 1, row 1, the centre
                ' cell.
                Dim panel As New System.Drawing.Rectangle(((n - 1) Mod 3) * cell.Width, ((n - 1) \ 3) * cell.Height, cell.Width, cell.Height)
                For Each name As String In PanelNames(n)
                    Dim control As Control = form.Controls(name)
                    Assert.True(panel.Contains(control.Bounds), name & " lies outside panel " & n)
                    If TypeOf control Is Label OrElse TypeOf control Is Button Then Assert.Equal(name, control.Text)
                Next
            Next
            For Each a As Control In form.Controls
                For Each b As Control In form.Controls
                    ' Every ordered pair is tested, skipping a control against itself.
                    Assert.True(a Is b OrElse Not a.Bounds.IntersectsWith(b.Bounds), a.Name & " overlaps " & b.Name)
                Next
            Next
        End Using
    End Sub

    <Fact>
    Public Sub EachDeclaredFieldIsTheControlOfItsName()
        Using form As New Autoclicker
            Dim flags As System.Reflection.BindingFlags = System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.DeclaredOnly
            Dim fields As Integer = 0
            For Each field As System.Reflection.PropertyInfo In GetType(Autoclicker).GetProperties(flags)
                ' Names starting with "Nuevo" are left out; each other Control-typed property must
                ' be the form's own control of that name.
                If Not field.Name.StartsWith("Nuevo") AndAlso GetType(Control).IsAssignableFrom(field.PropertyType) Then
                    Assert.Same(form.Controls(field.Name), field.GetValue(form, Nothing))
                    fields += 1
                End If
            Next
            Assert.Equal(71, fields)
        End Using
    End Sub

    <Fact>
    Public Sub PublicBrowsersAreThoseOfPanelsFourToSeven()
        Using form As New Autoclicker
            Dim browsers() As WebBrowser = {form.WebBrowser4, form.WebBrowser5, form.WebBrowser6, form.WebBrowser7}
            For n As Integer = 4 To 7
                Assert.Same(form.Controls("WebBrowser" & n), browsers(n - 4))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ClosingTheWindowDisposesItsControls()
        ' No Using here, because the test itself checks that closing a shown form disposes it.
        Dim form As New Autoclicker
        ' The controls are copied before closing so they can still be checked afterwards.
        Dim controls As New System.Collections.Generic.List(Of Control)(form.Controls.Cast(Of Control)())
        form.Show()
        form.Close()
        Assert.True(form.IsDisposed)
        Assert.All(controls, Sub(control) Assert.True(control.IsDisposed, control.Name))
    End Sub

End Class
