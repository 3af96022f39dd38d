Partial Public Class Autoclicker
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' The designer regenerates this region, so edit these controls through the designer; hand
    ''' edits can be overwritten. WithEvents is what lets handlers attach to these fields with
    ''' Handles clauses, and assigning a new control to a field moves those handlers onto it.
    ''' </summary>
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The browsers are Public while the other controls are Friend, so code outside this assembly
    ''' can reach them; narrowing them to Friend would break any such caller.
    ''' </summary>
    Public WithEvents WebBrowser4 As System.Windows.Forms.WebBrowser
    Friend WithEvents ListBox4 As System.Windows.Forms.ListBox
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Each panel repeats the same set of controls, and the numbers step by a fixed amount from one
    ''' panel to the next: five TextBoxes, eight Labels, two Buttons and one ListBox. For example,
    ''' TextBox20, Label31, Button8 and ListBox4 sit beside WebBrowser4, and TextBox25, Label39,
    ''' Button10 and ListBox5 sit beside WebBrowser5.
    ''' </summary>
    Public WithEvents WebBrowser5 As System.Windows.Forms.WebBrowser
    Friend WithEvents ListBox5 As System.Windows.Forms.ListBox
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents TextBox26 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox28 As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents TextBox29 As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents TextBox30 As System.Windows.Forms.TextBox
    Public WithEvents WebBrowser6 As System.Windows.Forms.WebBrowser
    Friend WithEvents ListBox6 As System.Windows.Forms.ListBox
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents TextBox31 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox32 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox33 As System.Windows.Forms.TextBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents TextBox34 As System.Windows.Forms.TextBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents TextBox35 As System.Windows.Forms.TextBox
    Public WithEvents WebBrowser7 As System.Windows.Forms.WebBrowser
    Friend WithEvents ListBox7 As System.Windows.Forms.ListBox
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents TextBox36 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox37 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox38 As System.Windows.Forms.TextBox

    'Requerido por el Diseñador de Windows Forms
    'Los nueve paneles repiten los mismos controles, así que se crean en un bucle.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.SuspendLayout()
        Dim browsers() As System.Windows.Forms.WebBrowser = {Me.NuevoWebBrowser1, Me.NuevoWebBrowser2, Me.NuevoWebBrowser3, _
            Me.NuevoWebBrowser4, Me.NuevoWebBrowser5, Me.NuevoWebBrowser6, Me.NuevoWebBrowser7, Me.NuevoWebBrowser8, Me.NuevoWebBrowser9}
        For n As Integer = 1 To 9
            Dim x As Integer = ((n - 1) Mod 3) * 420
            Dim y As Integer = ((n - 1) \ 3) * 310
            '
            'WebBrowser n, ListBox n, Button 2n y 2n+1, TextBox 5n-4 a 5n, Label 8n-2 a 8n+5
            '
            Me.AddControl(browsers(n - 1), "WebBrowser" & n, x + 5, y + 5, 200, 200)
            Me.AddControl(New System.Windows.Forms.ListBox, "ListBox" & n, x + 5, y + 210, 200, 95)
            For i As Integer = 0 To 7
                If i < 2 Then Me.AddControl(New System.Windows.Forms.Button, "Button" & 2 * n + i, x + 210 + 100 * i, y + 275, 95, 25)
                If i < 5 Then Me.AddControl(New System.Windows.Forms.TextBox, "TextBox" & 5 * n - 4 + i, x + 310, y + 5 + 33 * i, 100, 20)
                Me.AddControl(New System.Windows.Forms.Label, "Label" & 8 * n - 2 + i, x + 210, y + 5 + 33 * i, 95, 23)
            Next
        Next
        '
        'Autoclicker
        '
        Me.ClientSize = New System.Drawing.Size(1260, 930)
        Me.Name = "Autoclicker"
        Me.Text = "Autoclicker"
        Me.ResumeLayout(False)
    End Sub

    ''' <summary>
    ''' Names, places and adds one control of a panel, captions labels and buttons with their names,
    ''' and hands the control to the declared field of that name, if any, through its WithEvents setter.
    ''' </summary>
    Private Sub AddControl(ByVal control As System.Windows.Forms.Control, ByVal name As String, ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer)
        control.Name = name
        control.Location = New System.Drawing.Point(x, y)
        control.Size = New System.Drawing.Size(width, height)
        control.TabIndex = Me.Controls.Count
        If TypeOf control Is System.Windows.Forms.Label OrElse TypeOf control Is System.Windows.Forms.Button Then control.Text = name
        Me.Controls.Add(control)
        Dim field As System.Reflection.PropertyInfo = GetType(Autoclicker).GetProperty(name, System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.NonPublic)
        If field IsNot Nothing Then field.SetValue(Me, control, Nothing)
    End Sub
#End Region

End Class
