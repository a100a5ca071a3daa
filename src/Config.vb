' Applies a colour and layout theme to a Windows Forms form. ApplySettings shifts the window's
' position and size by random amounts and picks a font size with matching control heights. It then
' walks the form's controls to three levels and sets font, offset, colours and height by control
' type. Each colour goes through GetColour, which reads a Color from the settings object by key
' and shifts it by a random amount. Tolerance limits come from General.Default, and Settings must
' return a Color for each colour key and a Font for "Font".
#Region "Imports..."
Imports System.Drawing
Imports System.Windows.Forms
#End Region

Public Class Config

    ''' <summary>
    ''' Shared across calls, so each colour lookup gets its own random shift rather than a repeated
    ''' one.
    ''' </summary>
    Private Shared generator As New System.Random

    Private Shared Function GetColour(ByVal Settings As Object, ByVal name As String) As Color
        ' Settings is typed as Object, so Item is resolved late and the value found under the key
        ' must convert to a Color.
        Dim colour As Color = Settings.Item(name) : Dim tolerance As Integer : Dim r As Integer : Dim g As Integer : Dim b As Integer
        tolerance = General.Default("Colour_Tolerance")
        ' Next(-t, t) yields -t to t-1, e.g. -10 to 9 for a tolerance of 10, and a tolerance of 0
        ' yields 0; the same offset goes to all three channels so they move together.
        tolerance = generator.Next(-1 * tolerance, tolerance)
        ' Each channel is clamped to 0-255, e.g. R 250 shifted by 9 gives 259 and becomes 255;
        ' FromArgb with three arguments gives a fully opaque colour.
        r = Math.Min(Math.Max(0, colour.R + tolerance), 255)
        g = Math.Min(Math.Max(0, colour.G + tolerance), 255)
        b = Math.Min(Math.Max(0, colour.B + tolerance), 255)
        Return Color.FromArgb(r, g, b)
    End Function

    Public Shared Sub ApplySettings(ByVal frm As Form, ByVal Settings As Object)

        'Variables
        Dim labelHeight, buttonHeight, boxHeight As Integer : Dim tolerance As Integer : Dim generator As New System.Random : Dim font As Font : Dim controlList As List(Of Control)

        'Iterate form top/left/width/height...
        tolerance = General.Default("Window_Position_Tolerance")
        ' This generator is local, separate from the shared one; one offset is added to both Top
        ' and Left, so the window moves along a diagonal.
        tolerance = generator.Next(-1 * tolerance, tolerance)
        ' Size only grows, by 0 up to one less than the limit.
        Dim sizeTolerance As Integer : sizeTolerance = General.Default("Window_Size_Tolerance") : sizeTolerance = generator.Next(0, sizeTolerance)
        frm.Top += tolerance : frm.Left += tolerance : frm.Width += sizeTolerance : frm.Height += sizeTolerance

        'Generate colors
        tolerance = General.Default("Element_Position_Tolerance") : tolerance = generator.Next(-1 * tolerance, tolerance)
        ' The element offset drawn just above is kept for the control loop, while the window
        ' already used the earlier value.
        frm.BackColor = GetColour(Settings, "Form_Background")

        'Determine font size and other settings...
        font = Settings.Item("Font")
        ' Fonts above 13 are snapped to 14.25 and those above 11 to 12. Smaller fonts are kept as
        ' loaded. Set heights for buttons, boxes and labels that fit the chosen font.
        If font.Size > 13 Then
            ' The snapped font keeps the name but not the style of the loaded font.
            font = New Font(font.Name, 14.25, FontStyle.Regular)
            buttonHeight = 45 : boxHeight = 30 : labelHeight = 30
        ElseIf font.Size > 11 Then
            font = New Font(font.Name, 12, FontStyle.Regular)
            buttonHeight = 35 : boxHeight = 30 : labelHeight = 30
        Else
            buttonHeight = 30 : boxHeight = 25 : labelHeight = 25
        End If

        'Get controls...
        controlList = New List(Of Control)
        ' Three nested loops collect controls at most three levels deep; controls nested further
        ' are not styled.
        For Each Control As Control In frm.Controls
            controlList.Add(Control)
            For Each Subcontrol As Control In Control.Controls
                controlList.Add(Subcontrol)
                For Each Subsubcontrol As Control In Subcontrol.Controls
                    controlList.Add(Subsubcontrol)
                Next
            Next
        Next

        'Iterate controls...
        For Each XControl As Control In controlList

            'Universal settings...
            XControl.Font = font
            ' Child positions are relative to their parent, so a nested control is shifted both
            ' with its parent and by its own offset.
            XControl.Top += tolerance : XControl.Left += tolerance

            If TypeOf XControl Is Button Then
                ' A button with empty text keeps the font and offset already set but skips colours
                ' and height.
                If XControl.Text = "" Then Continue For
                XControl.ForeColor = GetColour(Settings, "Button_Foreground") : XControl.BackColor = GetColour(Settings, "Button_Background") : XControl.Height = buttonHeight
            ElseIf TypeOf XControl Is CheckBox Or TypeOf XControl Is RadioButton Then
                XControl.ForeColor = GetColour(Settings, "Label_Foreground")
            ElseIf TypeOf XControl Is Label Then
                ' The control named lblMessage is hidden and gets message colours; it still
                ' receives the label height below.
                If XControl.Name = "lblMessage" Then
                    XControl.Visible = False : XControl.ForeColor = GetColour(Settings, "Message_Foreground") : XControl.BackColor = GetColour(Settings, "Message_Background")
                Else
                    XControl.ForeColor = GetColour(Settings, "Label_Foreground")
                End If
                XControl.Height = labelHeight
            ElseIf TypeOf XControl Is ComboBox Then
                XControl.ForeColor = GetColour(Settings, "Combo_Box_Foreground") : XControl.BackColor = GetColour(Settings, "Combo_Box_Background") : XControl.Height = boxHeight
            ElseIf TypeOf XControl Is TextBox Then
                ' Relies on implicit narrowing from Control to reach TextBox-only members such as
                ' Multiline.
                Dim fieldbox As TextBox = XControl
                fieldbox.ForeColor = GetColour(Settings, "Textbox_Foreground") : fieldbox.BackColor = GetColour(Settings, "Textbox_Background") : fieldbox.Height = boxHeight
                ' A multiline box is twice the single-line height, e.g. 60 when boxHeight is 30.
                If fieldbox.Multiline Then fieldbox.Height += boxHeight
            ElseIf TypeOf XControl Is DataGridView Then
                Dim TableView As DataGridView = XControl
                TableView.GridColor = GetColour(Settings, "Table_Grid")
                TableView.RowsDefaultCellStyle.ForeColor = GetColour(Settings, "Table_Foreground")
                TableView.AlternatingRowsDefaultCellStyle.ForeColor = GetColour(Settings, "Table_Alternate_Foreground")
                TableView.RowsDefaultCellStyle.BackColor = GetColour(Settings, "Table_Background")
                TableView.AlternatingRowsDefaultCellStyle.BackColor = GetColour(Settings, "Table_Alternate_Background")
                TableView.DefaultCellStyle.Font = font
                TableView.ColumnHeadersDefaultCellStyle.ForeColor = GetColour(Settings, "Table_Header_Foreground")
                TableView.ColumnHeadersDefaultCellStyle.BackColor = GetColour(Settings, "Table_Header_Background")
                TableView.ColumnHeadersDefaultCellStyle.Font = font
                ' RowTemplate styles apply to rows created from the template after this point.
                TableView.RowTemplate.DefaultCellStyle.SelectionBackColor = GetColour(Settings, "Table_Selection_Background")
                TableView.RowTemplate.DefaultCellStyle.SelectionForeColor = GetColour(Settings, "Table_Selection_Foreground")
            ElseIf TypeOf XControl Is TabControl Then
                XControl.ForeColor = GetColour(Settings, "Label_Foreground")
            ElseIf TypeOf XControl Is TabPage Then
                XControl.BackColor = GetColour(Settings, "Tab_Page_Background")
            End If

        Next

    End Sub

End Class
