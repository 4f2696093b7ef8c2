' Shows a settings page whose buttons each switch a different sub-page into the content panel, and
' prints the current configuration as a table. Each button's Tag holds its own sub-page instance,
' created once in the constructor and reused on every switch. The page's own Tag remembers the
' selected button, so the click handler can unmark that button and remove its sub-page before
' showing the new one. translate pushes localized texts to the buttons and then to every sub-page.
' Print shows the print dialog and prints PrintDocument1, whose PrintPage handler stacks
' label/value rows through Cell, which advances a shared y position.
Option Explicit On
Option Infer Off
Imports Telephone_System_Manager.Program

Public Class UserControl_Settings

    'Print Document vars
    Private mRow As Integer = 0
    Private newpage As Boolean = True

    ''' <summary>
    ''' Every Tag must hold its sub-page before translate runs, because translate calls translate on
    ''' each Tag and would fail on a Tag that is Nothing. The sub-pages are built only here, so each
    ''' keeps its state while other pages are shown.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        'Tag mit dem zugehoerigen UserControl erweitern
        Button_UserControl_Settings_1.Tag = New UserControl_Settings_1
        Button_UserControl_Settings_2.Tag = New UserControl_Settings_2
        Button_UserControl_Settings_4.Tag = New UserControl_Settings_4
        Button_UserControl_Settings_5.Tag = New UserControl_Settings_5
        Button_UserControl_Settings_6.Tag = New UserControl_Settings_6
        Button_UserControl_Settings_8.Tag = New UserControl_Settings_8

        'Translate
        translate()

        'Dockstyle from the control to fill
        Me.Dock = DockStyle.Fill

    End Sub

    ''' <summary>
    ''' Sets the button captions from the language resources, then makes a late-bound translate call
    ''' on each button's Tag so the sub-pages switch language along with this page, including pages
    ''' not currently shown.
    ''' </summary>
    Public Sub translate()
        'Strings übersetzen
        Button_UserControl_Settings_1.Text = My.Resources.Resource_Language.UserControl_Settings_Button_UserControl_Settings_1_Text
        Button_UserControl_Settings_2.Text = My.Resources.Resource_Language.UserControl_Settings_Button_UserControl_Settings_2_Text
        Button_UserControl_Settings_4.Text = My.Resources.Resource_Language.UserControl_Settings_Button_UserControl_Settings_4_Text
        Button_UserControl_Settings_5.Text = My.Resources.Resource_Language.UserControl_Settings_Button_UserControl_Settings_5_Text
        Button_UserControl_Settings_6.Text = My.Resources.Resource_Language.UserControl_Settings_Button_UserControl_Settings_6_Text
        Button_UserControl_Settings_8.Text = My.Resources.Resource_Language.UserControl_Settings_Button_UserControl_Settings_8_Text

        'UserControls uebersetzen
        Button_UserControl_Settings_1.Tag.translate()
        Button_UserControl_Settings_2.Tag.translate()
        Button_UserControl_Settings_4.Tag.translate()
        Button_UserControl_Settings_5.Tag.translate()
        Button_UserControl_Settings_6.Tag.translate()
        Button_UserControl_Settings_8.Tag.translate()

    End Sub

    ''' <summary>
    ''' Me.Tag holds the currently selected button. It is Nothing until the first click, so on that
    ''' first click nothing is unmarked or removed.
    ''' </summary>
    Private Sub Button_UserControl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_UserControl_Settings_1.Click, Button_UserControl_Settings_2.Click,
        Button_UserControl_Settings_4.Click, Button_UserControl_Settings_5.Click, Button_UserControl_Settings_6.Click, Button_UserControl_Settings_8.Click
        'off the button mark
        If Not Me.Tag Is Nothing Then
            ' Removing the old sub-page only detaches it from the panel. The instance stays in its
            ' button's Tag and is added again the next time that button is clicked.
            Me.Tag.BackColor = Color.Transparent
            Me.Tag.FlatAppearance.MouseOverBackColor = Color.Transparent

            'remove UserControl
            Panel_Inhalt.Controls.Remove(Me.Tag.tag)
        End If

        'on the button mark
        sender.BackColor = Color.White
        ' White marks the selected button, and WhiteSmoke keeps hovering over it visibly different
        ' from the transparent, unselected buttons.
        sender.FlatAppearance.MouseOverBackColor = Color.WhiteSmoke

        'this Button save and add the UserControl
        Me.Tag = sender
        ' Every sub-page is placed at the same fixed point in the panel. Its tab index is set one
        ' past its button's, so tabbing from the button moves into the sub-page.
        sender.Tag.Location = New System.Drawing.Point(280, 22)
        sender.Tag.tabindex = sender.TabIndex + 1
        sender.Tag.tabstop = True
        Panel_Inhalt.Controls.Add(sender.Tag)

    End Sub

    'Print
    Public Sub ColumnResize()

    End Sub

    ''' <summary>
    ''' Draws one table row: a 400-wide label box at x = 100 and a 100-wide value box beside it,
    ''' both 30 high, at the current y. Because y is ByRef and ends up 30 larger, back-to-back calls
    ''' stack rows. For example, with y starting at 100, the rows land at 100, 130 and 160, and y is
    ''' left at 190.
    ''' </summary>
    Public Sub Cell(ByRef e As Printing.PrintPageEventArgs, ByRef y As Integer, Feld As String, value As String, Optional ByVal FontStyle As FontStyle = FontStyle.Regular)
        Dim xp As Integer = 100
        Dim yp As Integer

        yp = y

        'add one Cell
        Dim sf As New StringFormat(StringFormatFlags.LineLimit)
        sf.LineAlignment = StringAlignment.Center
        sf.Trimming = StringTrimming.EllipsisCharacter

        ' A new font is created for each row in the requested style, so header rows can be bold,
        ' and it is disposed before the method returns.
        Dim cellFont As New Font("Arial", 9, FontStyle, GraphicsUnit.Point, CType(0, Byte))
        Dim r As RectangleF = New RectangleF(xp, yp, 400, 30)
        e.Graphics.DrawRectangle(Pens.Black, r.Left, r.Top, r.Width, r.Height)
        e.Graphics.DrawString(Feld, cellFont, Brushes.Black, r, sf)

        Dim r1 As RectangleF = New RectangleF(xp + 400, yp, 100, 30)
        e.Graphics.DrawRectangle(Pens.Black, r1.Left, r1.Top, r1.Width, r1.Height)
        e.Graphics.DrawString(value, cellFont, Brushes.Black, r1, sf)
        cellFont.Dispose()
        sf.Dispose()

        y = y + r.Height
    End Sub

    ''' <summary>
    ''' Everything is drawn on a single page. HasMorePages is never set, so the job ends after this
    ''' handler returns, however many rows there are.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim sf As New StringFormat(StringFormatFlags.LineLimit)
        sf.LineAlignment = StringAlignment.Center
        sf.Trimming = StringTrimming.EllipsisCharacter

        ' The title is drawn 20 units above the top margin so that the first table row can start
        ' exactly at MarginBounds.Top.
        e.Graphics.DrawString(Form_Main.LabelTitle.Text, New Font("Arial", 9, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte)), Brushes.Black, e.MarginBounds.Left, e.MarginBounds.Top - 20, sf)
        Dim y As Integer = e.MarginBounds.Top

        ' Each section starts with a bold header row that uses the matching button caption and an
        ' empty value cell.
        Cell(e, y, My.Resources.Resource_Language.UserControl_Settings_Button_UserControl_Settings_1_Text, "", FontStyle.Bold)
        ' Boolean settings are printed as their localized on/off texts rather than as True/False.
        If Program.Configuration.EE_KF_SAK = True Then
            Cell(e, y, My.Resources.Resource_Language.UserControl_Settings_1_Lb_EE_KF_SAK_Text, My.Resources.Resource_Language.UserControl_Settings_1_Rb_EE_KF_SAK_on_Text)
        Else
            Cell(e, y, My.Resources.Resource_Language.UserControl_Settings_1_Lb_EE_KF_SAK_Text, My.Resources.Resource_Language.UserControl_Settings_1_Rb_EE_KF_SAK_off_Text)
        End If
        If Program.Configuration.EE_KF_SKA = True Then
            Cell(e, y, My.Resources.Resource_Language.UserControl_Settings_1_Lb_EE_KF_SKA_Text, My.Resources.Resource_Language.UserControl_Settings_1_Rb_EE_KF_SKA_on_Text)
        Else
            Cell(e, y, My.Resources.Resource_Language.UserControl_Settings_1_Lb_EE_KF_SKA_Text, My.Resources.Resource_Language.UserControl_Settings_1_Rb_EE_KF_SKA_off_Text)
        End If
        ' Non-boolean settings are passed straight into the String value parameter and are
        ' converted implicitly.
        Cell(e, y, My.Resources.Resource_Language.UserControl_Settings_1_Lb_EE_KF_EVS_Text, Program.Configuration.EE_KF_EVS)
        Cell(e, y, My.Resources.Resource_Language.UserControl_Settings_1_Lb_EE_KF_SZS_Text, Program.Configuration.EE_KF_SZS)


        Cell(e, y, My.Resources.Resource_Language.UserControl_Settings_Button_UserControl_Settings_2_Text, "", FontStyle.Bold)
        If Program.Configuration.EE_KF_TOF = True Then
            Cell(e, y, My.Resources.Resource_Language.UserControl_Settings_2_Lb_EE_KF_TOF_Text, My.Resources.Resource_Language.UserControl_Settings_2_Rb_EE_KF_TOF_on_Text)
        Else
            Cell(e, y, My.Resources.Resource_Language.UserControl_Settings_2_Lb_EE_KF_TOF_Text, My.Resources.Resource_Language.UserControl_Settings_2_Rb_EE_KF_TOF_off_Text)
        End If
        Cell(e, y, My.Resources.Resource_Language.UserControl_Settings_2_Lb_EE_KF_KZT_Text, Program.Configuration.EE_KF_KZT)

        ' These two rows use the Settings_3 resource strings but have no header of their own, so
        ' they print under the section 2 header.
        If Program.Configuration.EE_KF_TOA = True Then
            Cell(e, y, My.Resources.Resource_Language.UserControl_Settings_3_Lb_EE_KF_TOA_Text, My.Resources.Resource_Language.UserControl_Settings_3_Rb_EE_KF_TOA_on_Text)
        Else
            Cell(e, y, My.Resources.Resource_Language.UserControl_Settings_3_Lb_EE_KF_TOA_Text, My.Resources.Resource_Language.UserControl_Settings_3_Rb_EE_KF_TOA_off_Text)
        End If
        If Program.Configuration.EE_KF_TOA_new = True Then
            Cell(e, y, My.Resources.Resource_Language.UserControl_Settings_3_Lb_EE_KF_TOA_new_Text, My.Resources.Resource_Language.UserControl_Settings_3_Rb_EE_KF_TOA_new_on_Text)
        Else
            Cell(e, y, My.Resources.Resource_Language.UserControl_Settings_3_Lb_EE_KF_TOA_new_Text, My.Resources.Resource_Language.UserControl_Settings_3_Rb_EE_KF_TOA_new_off_Text)
        End If


        Cell(e, y, My.Resources.Resource_Language.UserControl_Settings_Button_UserControl_Settings_4_Text, "", FontStyle.Bold)
        ' These four values are multiplied by 10 before printing, so a stored 5 prints as 50.
        Cell(e, y, My.Resources.Resource_Language.UserControl_Settings_4_Lb_EE_KF_PZB_Text, (Program.Configuration.EE_KF_PZB * 10))
        Cell(e, y, My.Resources.Resource_Language.UserControl_Settings_4_Lb_EE_KF_SZB_Text, (Program.Configuration.EE_KF_SZB * 10))
        Cell(e, y, My.Resources.Resource_Language.UserControl_Settings_4_Lb_EE_KF_PZF_Text, (Program.Configuration.EE_KF_PZF * 10))
        Cell(e, y, My.Resources.Resource_Language.UserControl_Settings_4_Lb_EE_KF_SZF_Text, (Program.Configuration.EE_KF_SZF * 10))


        Cell(e, y, My.Resources.Resource_Language.UserControl_Settings_Button_UserControl_Settings_5_Text, "", FontStyle.Bold)
        If Program.Configuration.EE_KF_MHS = True Then
            Cell(e, y, My.Resources.Resource_Language.UserControl_Settings_5_Lb_EE_KF_MHS_Text, My.Resources.Resource_Language.UserControl_Settings_5_Rb_EE_KF_MHS_on_Text)
        Else
            Cell(e, y, My.Resources.Resource_Language.UserControl_Settings_5_Lb_EE_KF_MHS_Text, My.Resources.Resource_Language.UserControl_Settings_5_Rb_EE_KF_MHS_off_Text)
        End If
        If Program.Configuration.EE_KF_NAE = True Then
            Cell(e, y, My.Resources.Resource_Language.UserControl_Settings_5_Lb_EE_KF_NAE_Text, My.Resources.Resource_Language.UserControl_Settings_5_Rb_EE_KF_NAE_on_Text)
        Else
            Cell(e, y, My.Resources.Resource_Language.UserControl_Settings_5_Lb_EE_KF_NAE_Text, My.Resources.Resource_Language.UserControl_Settings_5_Rb_EE_KF_NAE_off_Text)
        End If
        Cell(e, y, My.Resources.Resource_Language.UserControl_Settings_5_Lb_EE_KF_MRZ_Text, Program.Configuration.EE_KF_MRZ)
        Cell(e, y, My.Resources.Resource_Language.UserControl_Settings_5_Lb_EE_KF_MBZ_Text, Program.Configuration.EE_KF_MBZ)
        If Program.Configuration.EE_KF_AOT = True Then
            Cell(e, y, My.Resources.Resource_Language.UserControl_Settings_5_Lb_EE_KF_AOT_Text, My.Resources.Resource_Language.UserControl_Settings_5_Rb_EE_KF_AOT_on_Text)
        Else
            Cell(e, y, My.Resources.Resource_Language.UserControl_Settings_5_Lb_EE_KF_AOT_Text, My.Resources.Resource_Language.UserControl_Settings_5_Rb_EE_KF_AOT_off_Text)
        End If
        Cell(e, y, My.Resources.Resource_Language.UserControl_Settings_5_Lb_EE_KF_VOD_Text, Program.Configuration.EE_KF_VOD)
        Cell(e, y, My.Resources.Resource_Language.UserControl_Settings_5_Lb_EE_KF_VOT_Text, Program.Configuration.EE_KF_VOT)

    End Sub
    ''' <summary>
    ''' Binds PrintDocument1 to the dialog and sets it to portrait, with the main window's title as
    ''' the document name.
    ''' </summary>
    Public Sub Print()
        mRow = 0
        newpage = True
        PrintDialog1.Document = PrintDocument1
        PrintDialog1.Document.DocumentName = Form_Main.LabelTitle.Text
        PrintDialog1.Document.DefaultPageSettings.Landscape = False

        Dim result As DialogResult = PrintDialog1.ShowDialog()

        ' Cancelling the dialog prints nothing. On OK, Print is called on the document through
        ' PrintPreviewDialog1, which is the same PrintDocument1, so it prints directly without
        ' showing a preview.
        If result = Windows.Forms.DialogResult.OK Then
            mRow = 0
            newpage = True
            PrintPreviewDialog1.Document = PrintDialog1.Document

            Try
                PrintPreviewDialog1.Document.Print()
            Catch ex As Exception
                ' Any failure during printing is reported as a message box with the code E0069
                ' instead of being thrown to the caller.
                Program.MsgBox(MessageBoxButtons.OK, My.Resources.Resource_Language.Form_Main_PrintDocument_Error, "E0069")
            End Try
        End If

        'Back to Form Present
        Form_Main.Refresh()
    End Sub

End Class
