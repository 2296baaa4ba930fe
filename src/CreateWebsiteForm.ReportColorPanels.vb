' Lets the user pick report colors by clicking color swatch panels on the Reports tab. Each Click
' handler presets the shared CustomColorDialog to the clicked panel's current BackColor and shows
' it modally. Only when the user presses OK does it copy the chosen color into the form-level
' field for that report element and then call SetUpColors, so the field is always written before
' that routine runs. The pitching, fielding, batting leaders and pitching leaders groups each have
' eleven handlers in the same order, and the batting report has two handlers here.
Option Strict Off
Option Explicit On

Partial Public Class CreateWebsiteForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

#Region " Variable Declarations "

#End Region

#Region " Reports Tab Event Handlers "

    ''' <summary>
    ''' The Handles clause ties this method to the panel's Click event, and the language allows that
    ''' only when the panel is declared WithEvents. Renaming the panel means updating this clause as
    ''' well. The picked color goes to BattingReportAltDataLineTextColor.
    ''' </summary>
    Private Sub BattingReportAltDataLineTextColorPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BattingReportAltDataLineTextColorPanel.Click

        ' Holds the dialog's outcome so that only an OK result commits a color; any other result,
        ' such as Cancel, falls through with nothing changed.
        Dim CustomColorDialogResult As DialogResult

        ' CustomColorDialog is a single instance used by every handler here, and it keeps the last
        ' color it showed. It is preset from this panel first; without this step it would open on
        ' whatever color the previous panel picked.
        CustomColorDialog.Color = BattingReportAltDataLineTextColorPanel.BackColor
        ' ShowDialog blocks until the user closes the dialog, so the field and SetUpColors are
        ' touched only after a choice has been made.
        CustomColorDialogResult = CustomColorDialog.ShowDialog()
        If CustomColorDialogResult = Windows.Forms.DialogResult.OK Then
            ' Color is read only after OK, so a color the user browsed to and then cancelled never
            ' reaches the field.
            BattingReportAltDataLineTextColor = CustomColorDialog.Color
            ' SetUpColors runs after the field is set, so it reads the new value; swapping the two
            ' steps would give it the old color. Example: the panel shows RGB(0, 0, 128), the user
            ' picks RGB(255, 0, 0) and presses OK, the field becomes red, and then SetUpColors
            ' runs.
            SetUpColors()
        End If

    End Sub

    ''' <summary>
    ''' Follows the same preset, show and commit steps, writing BattingReportLinkColor. The preset
    ''' comes from the link panel's BackColor, not from BattingReportLinkColor itself.
    ''' </summary>
    Private Sub BattingReportLinkColorPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BattingReportLinkColorPanel.Click

        Dim CustomColorDialogResult As DialogResult

        CustomColorDialog.Color = BattingReportLinkColorPanel.BackColor
        CustomColorDialogResult = CustomColorDialog.ShowDialog()
        If CustomColorDialogResult = Windows.Forms.DialogResult.OK Then
            BattingReportLinkColor = CustomColorDialog.Color
            SetUpColors()
        End If

    End Sub

    ''' <summary>
    ''' Starts the pitching report group, whose eleven handlers follow one fixed order: page back
    ''' and text, title back and text, LgDiv back and text, data line back and text, alternate data
    ''' line back and text, then link. This one writes PitchingReportPageBackColor, although the
    ''' panel's name has no Back in it.
    ''' </summary>
    Private Sub PitchingReportPageColorPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PitchingReportPageColorPanel.Click

        Dim CustomColorDialogResult As DialogResult

        CustomColorDialog.Color = PitchingReportPageColorPanel.BackColor
        CustomColorDialogResult = CustomColorDialog.ShowDialog()
        ' Only DialogResult.OK commits a color. Cancel, whether from the button, the Esc key or
        ' the close box, skips the assignment.
        If CustomColorDialogResult = Windows.Forms.DialogResult.OK Then
            PitchingReportPageBackColor = CustomColorDialog.Color
            SetUpColors()
        End If

    End Sub

    ''' <summary>
    ''' Commits to PitchingReportPageTextColor. Pressing Cancel keeps the previous text color, and
    ''' SetUpColors is not called.
    ''' </summary>
    Private Sub PitchingReportPageTextColorPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PitchingReportPageTextColorPanel.Click

        Dim CustomColorDialogResult As DialogResult

        CustomColorDialog.Color = PitchingReportPageTextColorPanel.BackColor
        CustomColorDialogResult = CustomColorDialog.ShowDialog()
        If CustomColorDialogResult = Windows.Forms.DialogResult.OK Then
            PitchingReportPageTextColor = CustomColorDialog.Color
            SetUpColors()
        End If

    End Sub

    ''' <summary>
    ''' Writes PitchingReportTitleBackColor. Because the dialog is preset from the panel, pressing
    ''' OK without changing the selection stores the same color again and still calls SetUpColors.
    ''' </summary>
    Private Sub PitchingReportTitleBackColorPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PitchingReportTitleBackColorPanel.Click

        Dim CustomColorDialogResult As DialogResult

        CustomColorDialog.Color = PitchingReportTitleBackColorPanel.BackColor
        CustomColorDialogResult = CustomColorDialog.ShowDialog()
        If CustomColorDialogResult = Windows.Forms.DialogResult.OK Then
            PitchingReportTitleBackColor = CustomColorDialog.Color
            SetUpColors()
        End If

    End Sub

    ''' <summary>
    ''' Writes PitchingReportTitleTextColor. The title back and text colors are picked separately,
    ''' and nothing here compares one with the other.
    ''' </summary>
    Private Sub PitchingReportTitleTextColorPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PitchingReportTitleTextColorPanel.Click

        Dim CustomColorDialogResult As DialogResult

        CustomColorDialog.Color = PitchingReportTitleTextColorPanel.BackColor
        CustomColorDialogResult = CustomColorDialog.ShowDialog()
        If CustomColorDialogResult = Windows.Forms.DialogResult.OK Then
            PitchingReportTitleTextColor = CustomColorDialog.Color
            SetUpColors()
        End If

    End Sub

    ''' <summary>
    ''' Writes PitchingReportLgDivBackColor, the first of the LgDiv pair. Each handler updates
    ''' exactly one field, so setting a back color and its text color takes two separate picks.
    ''' </summary>
    Private Sub PitchingReportLgDivBackColorPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PitchingReportLgDivBackColorPanel.Click

        Dim CustomColorDialogResult As DialogResult

        CustomColorDialog.Color = PitchingReportLgDivBackColorPanel.BackColor
        CustomColorDialogResult = CustomColorDialog.ShowDialog()
        If CustomColorDialogResult = Windows.Forms.DialogResult.OK Then
            PitchingReportLgDivBackColor = CustomColorDialog.Color
            SetUpColors()
        End If

    End Sub

    ''' <summary>
    ''' Writes PitchingReportLgDivTextColor. Because ShowDialog is modal, the owning form takes no
    ''' clicks until the dialog closes, so two handlers cannot overlap on the shared dialog.
    ''' </summary>
    Private Sub PitchingReportLgDivTextColorPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PitchingReportLgDivTextColorPanel.Click

        Dim CustomColorDialogResult As DialogResult

        CustomColorDialog.Color = PitchingReportLgDivTextColorPanel.BackColor
        CustomColorDialogResult = CustomColorDialog.ShowDialog()
        If CustomColorDialogResult = Windows.Forms.DialogResult.OK Then
            PitchingReportLgDivTextColor = CustomColorDialog.Color
            SetUpColors()
        End If

    End Sub

    ''' <summary>
    ''' Writes PitchingReportDataLineBackColor. The source panel and the target field share a name
    ''' stem, and new elements should follow the same pattern.
    ''' </summary>
    Private Sub PitchingReportDataLineBackColorPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PitchingReportDataLineBackColorPanel.Click

        Dim CustomColorDialogResult As DialogResult

        CustomColorDialog.Color = PitchingReportDataLineBackColorPanel.BackColor
        CustomColorDialogResult = CustomColorDialog.ShowDialog()
        If CustomColorDialogResult = Windows.Forms.DialogResult.OK Then
            PitchingReportDataLineBackColor = CustomColorDialog.Color
            SetUpColors()
        End If

    End Sub

    ''' <summary>
    ''' Writes PitchingReportDataLineTextColor. Only the panel it reads and the field it writes
    ''' differ from the handlers around it.
    ''' </summary>
    Private Sub PitchingReportDataLineTextColorPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PitchingReportDataLineTextColorPanel.Click

        Dim CustomColorDialogResult As DialogResult

        CustomColorDialog.Color = PitchingReportDataLineTextColorPanel.BackColor
        CustomColorDialogResult = CustomColorDialog.ShowDialog()
        If CustomColorDialogResult = Windows.Forms.DialogResult.OK Then
            PitchingReportDataLineTextColor = CustomColorDialog.Color
            SetUpColors()
        End If

    End Sub

    ''' <summary>
    ''' Writes PitchingReportAltDataLineBackColor, which is a separate field from the plain data
    ''' line back color, so the two row styles are chosen independently.
    ''' </summary>
    Private Sub PitchingReportAltDataLineBackColorPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PitchingReportAltDataLineBackColorPanel.Click

        Dim CustomColorDialogResult As DialogResult

        CustomColorDialog.Color = PitchingReportAltDataLineBackColorPanel.BackColor
        CustomColorDialogResult = CustomColorDialog.ShowDialog()
        If CustomColorDialogResult = Windows.Forms.DialogResult.OK Then
            PitchingReportAltDataLineBackColor = CustomColorDialog.Color
            SetUpColors()
        End If

    End Sub

    ''' <summary>
    ''' Writes PitchingReportAltDataLineTextColor. The color read back from the dialog is stored as
    ''' it is, with no check against the alternate back color.
    ''' </summary>
    Private Sub PitchingReportAltDataLineTextColorPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PitchingReportAltDataLineTextColorPanel.Click

        Dim CustomColorDialogResult As DialogResult

        CustomColorDialog.Color = PitchingReportAltDataLineTextColorPanel.BackColor
        CustomColorDialogResult = CustomColorDialog.ShowDialog()
        If CustomColorDialogResult = Windows.Forms.DialogResult.OK Then
            PitchingReportAltDataLineTextColor = CustomColorDialog.Color
            SetUpColors()
        End If

    End Sub

    ''' <summary>
    ''' Writes PitchingReportLinkColor and closes the pitching group. Like every handler in this
    ''' file, it never assigns the panel's BackColor itself.
    ''' </summary>
    Private Sub PitchingReportLinkColorPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PitchingReportLinkColorPanel.Click

        Dim CustomColorDialogResult As DialogResult

        CustomColorDialog.Color = PitchingReportLinkColorPanel.BackColor
        CustomColorDialogResult = CustomColorDialog.ShowDialog()
        If CustomColorDialogResult = Windows.Forms.DialogResult.OK Then
            PitchingReportLinkColor = CustomColorDialog.Color
            SetUpColors()
        End If

    End Sub

    ''' <summary>
    ''' Opens the fielding report group, which repeats the pitching group's eleven elements in the
    ''' same order. This one writes FieldingReportPageBackColor from a panel whose name has no Back
    ''' in it.
    ''' </summary>
    Private Sub FieldingReportPageColorPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FieldingReportPageColorPanel.Click

        Dim CustomColorDialogResult As DialogResult

        CustomColorDialog.Color = FieldingReportPageColorPanel.BackColor
        CustomColorDialogResult = CustomColorDialog.ShowDialog()
        ' The If guard is the only thing that keeps a cancelled pick from overwriting the stored
        ' page color.
        If CustomColorDialogResult = Windows.Forms.DialogResult.OK Then
            FieldingReportPageBackColor = CustomColorDialog.Color
            SetUpColors()
        End If

    End Sub

    ''' <summary>
    ''' Writes FieldingReportPageTextColor. Example: with the panel at RGB(255, 255, 255), the
    ''' dialog opens on white; choosing RGB(0, 0, 0) and pressing OK stores black, and then
    ''' SetUpColors runs.
    ''' </summary>
    Private Sub FieldingReportPageTextColorPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FieldingReportPageTextColorPanel.Click

        Dim CustomColorDialogResult As DialogResult

        CustomColorDialog.Color = FieldingReportPageTextColorPanel.BackColor
        CustomColorDialogResult = CustomColorDialog.ShowDialog()
        If CustomColorDialogResult = Windows.Forms.DialogResult.OK Then
            FieldingReportPageTextColor = CustomColorDialog.Color
            SetUpColors()
        End If

    End Sub

    ''' <summary>
    ''' Writes FieldingReportTitleBackColor once the modal dialog returns OK.
    ''' </summary>
    Private Sub FieldingReportTitleBackColorPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FieldingReportTitleBackColorPanel.Click

        Dim CustomColorDialogResult As DialogResult

        CustomColorDialog.Color = FieldingReportTitleBackColorPanel.BackColor
        CustomColorDialogResult = CustomColorDialog.ShowDialog()
        If CustomColorDialogResult = Windows.Forms.DialogResult.OK Then
            FieldingReportTitleBackColor = CustomColorDialog.Color
            SetUpColors()
        End If

    End Sub

    ''' <summary>
    ''' Writes FieldingReportTitleTextColor. The shared dialog is preset first so that it does not
    ''' open on the title back color picked just before.
    ''' </summary>
    Private Sub FieldingReportTitleTextColorPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FieldingReportTitleTextColorPanel.Click

        Dim CustomColorDialogResult As DialogResult

        CustomColorDialog.Color = FieldingReportTitleTextColorPanel.BackColor
        CustomColorDialogResult = CustomColorDialog.ShowDialog()
        If CustomColorDialogResult = Windows.Forms.DialogResult.OK Then
            FieldingReportTitleTextColor = CustomColorDialog.Color
            SetUpColors()
        End If

    End Sub

    ''' <summary>
    ''' Writes FieldingReportLgDivBackColor. When copying a handler for a new element, change all
    ''' three names: the Handles target, the panel that is read and the field that is written.
    ''' Otherwise one panel will drive another panel's field.
    ''' </summary>
    Private Sub FieldingReportLgDivBackColorPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FieldingReportLgDivBackColorPanel.Click

        Dim CustomColorDialogResult As DialogResult

        CustomColorDialog.Color = FieldingReportLgDivBackColorPanel.BackColor
        CustomColorDialogResult = CustomColorDialog.ShowDialog()
        If CustomColorDialogResult = Windows.Forms.DialogResult.OK Then
            FieldingReportLgDivBackColor = CustomColorDialog.Color
            SetUpColors()
        End If

    End Sub

    ''' <summary>
    ''' Writes FieldingReportLgDivTextColor. The local result variable is compared only once and
    ''' does not outlive this call.
    ''' </summary>
    Private Sub FieldingReportLgDivTextColorPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FieldingReportLgDivTextColorPanel.Click

        Dim CustomColorDialogResult As DialogResult

        CustomColorDialog.Color = FieldingReportLgDivTextColorPanel.BackColor
        CustomColorDialogResult = CustomColorDialog.ShowDialog()
        If CustomColorDialogResult = Windows.Forms.DialogResult.OK Then
            FieldingReportLgDivTextColor = CustomColorDialog.Color
            SetUpColors()
        End If

    End Sub

    ''' <summary>
    ''' Writes FieldingReportDataLineBackColor and then calls SetUpColors, the step that every
    ''' handler in this file takes after a commit.
    ''' </summary>
    Private Sub FieldingReportDataLineBackColorPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FieldingReportDataLineBackColorPanel.Click

        Dim CustomColorDialogResult As DialogResult

        CustomColorDialog.Color = FieldingReportDataLineBackColorPanel.BackColor
        CustomColorDialogResult = CustomColorDialog.ShowDialog()
        If CustomColorDialogResult = Windows.Forms.DialogResult.OK Then
            FieldingReportDataLineBackColor = CustomColorDialog.Color
            SetUpColors()
        End If

    End Sub

    ''' <summary>
    ''' Writes FieldingReportDataLineTextColor. The sender and e parameters are ignored, because the
    ''' Handles clause already fixes which panel fired.
    ''' </summary>
    Private Sub FieldingReportDataLineTextColorPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FieldingReportDataLineTextColorPanel.Click

        Dim CustomColorDialogResult As DialogResult

        CustomColorDialog.Color = FieldingReportDataLineTextColorPanel.BackColor
        CustomColorDialogResult = CustomColorDialog.ShowDialog()
        If CustomColorDialogResult = Windows.Forms.DialogResult.OK Then
            FieldingReportDataLineTextColor = CustomColorDialog.Color
            SetUpColors()
        End If

    End Sub

    ''' <summary>
    ''' Writes FieldingReportAltDataLineBackColor. This is separate from
    ''' FieldingReportDataLineBackColor, so this panel leaves the plain data line color untouched.
    ''' </summary>
    Private Sub FieldingReportAltDataLineBackColorPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FieldingReportAltDataLineBackColorPanel.Click

        Dim CustomColorDialogResult As DialogResult

        CustomColorDialog.Color = FieldingReportAltDataLineBackColorPanel.BackColor
        CustomColorDialogResult = CustomColorDialog.ShowDialog()
        If CustomColorDialogResult = Windows.Forms.DialogResult.OK Then
            FieldingReportAltDataLineBackColor = CustomColorDialog.Color
            SetUpColors()
        End If

    End Sub

    ''' <summary>
    ''' Writes FieldingReportAltDataLineTextColor. A Cancel result falls past the If, leaving the
    ''' field as it was.
    ''' </summary>
    Private Sub FieldingReportAltDataLineTextColorPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FieldingReportAltDataLineTextColorPanel.Click

        Dim CustomColorDialogResult As DialogResult

        CustomColorDialog.Color = FieldingReportAltDataLineTextColorPanel.BackColor
        CustomColorDialogResult = CustomColorDialog.ShowDialog()
        If CustomColorDialogResult = Windows.Forms.DialogResult.OK Then
            FieldingReportAltDataLineTextColor = CustomColorDialog.Color
            SetUpColors()
        End If

    End Sub

    ''' <summary>
    ''' Writes FieldingReportLinkColor, the last element of the fielding group.
    ''' </summary>
    Private Sub FieldingReportLinkColorPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FieldingReportLinkColorPanel.Click

        Dim CustomColorDialogResult As DialogResult

        CustomColorDialog.Color = FieldingReportLinkColorPanel.BackColor
        CustomColorDialogResult = CustomColorDialog.ShowDialog()
        If CustomColorDialogResult = Windows.Forms.DialogResult.OK Then
            FieldingReportLinkColor = CustomColorDialog.Color
            SetUpColors()
        End If

    End Sub

    ''' <summary>
    ''' Starts the batting leaders group, which has the same eleven-element order. This handler
    ''' writes BattingLeadersReportPageBackColor.
    ''' </summary>
    Private Sub BattingLeadersReportPageColorPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BattingLeadersReportPageColorPanel.Click

        Dim CustomColorDialogResult As DialogResult

        CustomColorDialog.Color = BattingLeadersReportPageColorPanel.BackColor
        CustomColorDialogResult = CustomColorDialog.ShowDialog()
        If CustomColorDialogResult = Windows.Forms.DialogResult.OK Then
            BattingLeadersReportPageBackColor = CustomColorDialog.Color
            SetUpColors()
        End If

    End Sub

    ''' <summary>
    ''' Writes BattingLeadersReportPageTextColor. SetUpColors is called once for each accepted pick,
    ''' so changing three colors means three dialogs and three SetUpColors runs.
    ''' </summary>
    Private Sub BattingLeadersReportPageTextColorPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BattingLeadersReportPageTextColorPanel.Click

        Dim CustomColorDialogResult As DialogResult

        CustomColorDialog.Color = BattingLeadersReportPageTextColorPanel.BackColor
        CustomColorDialogResult = CustomColorDialog.ShowDialog()
        If CustomColorDialogResult = Windows.Forms.DialogResult.OK Then
            BattingLeadersReportPageTextColor = CustomColorDialog.Color
            SetUpColors()
        End If

    End Sub

    ''' <summary>
    ''' Writes BattingLeadersReportTitleBackColor after presetting the shared dialog from this
    ''' panel.
    ''' </summary>
    Private Sub BattingLeadersReportTitleBackColorPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BattingLeadersReportTitleBackColorPanel.Click

        Dim CustomColorDialogResult As DialogResult

        CustomColorDialog.Color = BattingLeadersReportTitleBackColorPanel.BackColor
        CustomColorDialogResult = CustomColorDialog.ShowDialog()
        If CustomColorDialogResult = Windows.Forms.DialogResult.OK Then
            BattingLeadersReportTitleBackColor = CustomColorDialog.Color
            SetUpColors()
        End If

    End Sub

    ''' <summary>
    ''' Writes BattingLeadersReportTitleTextColor. Like the other handlers, it uses
    ''' CustomColorDialog without creating it, so the dialog must already exist when the panel is
    ''' clicked.
    ''' </summary>
    Private Sub BattingLeadersReportTitleTextColorPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BattingLeadersReportTitleTextColorPanel.Click

        Dim CustomColorDialogResult As DialogResult

        CustomColorDialog.Color = BattingLeadersReportTitleTextColorPanel.BackColor
        CustomColorDialogResult = CustomColorDialog.ShowDialog()
        If CustomColorDialogResult = Windows.Forms.DialogResult.OK Then
            BattingLeadersReportTitleTextColor = CustomColorDialog.Color
            SetUpColors()
        End If

    End Sub

    ''' <summary>
    ''' Writes BattingLeadersReportLgDivBackColor, a field separate from the batting report's
    ''' fields, so each report keeps its own LgDiv colors.
    ''' </summary>
    Private Sub BattingLeadersReportLgDivBackColorPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BattingLeadersReportLgDivBackColorPanel.Click

        Dim CustomColorDialogResult As DialogResult

        CustomColorDialog.Color = BattingLeadersReportLgDivBackColorPanel.BackColor
        CustomColorDialogResult = CustomColorDialog.ShowDialog()
        If CustomColorDialogResult = Windows.Forms.DialogResult.OK Then
            BattingLeadersReportLgDivBackColor = CustomColorDialog.Color
            SetUpColors()
        End If

    End Sub

    ''' <summary>
    ''' Writes BattingLeadersReportLgDivTextColor, using the usual modal OK check.
    ''' </summary>
    Private Sub BattingLeadersReportLgDivTextColorPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BattingLeadersReportLgDivTextColorPanel.Click

        Dim CustomColorDialogResult As DialogResult

        CustomColorDialog.Color = BattingLeadersReportLgDivTextColorPanel.BackColor
        CustomColorDialogResult = CustomColorDialog.ShowDialog()
        If CustomColorDialogResult = Windows.Forms.DialogResult.OK Then
            BattingLeadersReportLgDivTextColor = CustomColorDialog.Color
            SetUpColors()
        End If

    End Sub

    ''' <summary>
    ''' Writes BattingLeadersReportDataLineBackColor, and on OK it calls SetUpColors straight after
    ''' the assignment.
    ''' </summary>
    Private Sub BattingLeadersReportDataLineBackColorPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BattingLeadersReportDataLineBackColorPanel.Click

        Dim CustomColorDialogResult As DialogResult

        CustomColorDialog.Color = BattingLeadersReportDataLineBackColorPanel.BackColor
        CustomColorDialogResult = CustomColorDialog.ShowDialog()
        If CustomColorDialogResult = Windows.Forms.DialogResult.OK Then
            BattingLeadersReportDataLineBackColor = CustomColorDialog.Color
            SetUpColors()
        End If

    End Sub

    ''' <summary>
    ''' Writes BattingLeadersReportDataLineTextColor. The stored value is the dialog's Color at the
    ''' moment OK returned.
    ''' </summary>
    Private Sub BattingLeadersReportDataLineTextColorPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BattingLeadersReportDataLineTextColorPanel.Click

        Dim CustomColorDialogResult As DialogResult

        CustomColorDialog.Color = BattingLeadersReportDataLineTextColorPanel.BackColor
        CustomColorDialogResult = CustomColorDialog.ShowDialog()
        If CustomColorDialogResult = Windows.Forms.DialogResult.OK Then
            BattingLeadersReportDataLineTextColor = CustomColorDialog.Color
            SetUpColors()
        End If

    End Sub

    ''' <summary>
    ''' Writes BattingLeadersReportAltDataLineBackColor, which is kept apart from the plain data
    ''' line back color.
    ''' </summary>
    Private Sub BattingLeadersReportAltDataLineBackColorPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BattingLeadersReportAltDataLineBackColorPanel.Click

        Dim CustomColorDialogResult As DialogResult

        CustomColorDialog.Color = BattingLeadersReportAltDataLineBackColorPanel.BackColor
        CustomColorDialogResult = CustomColorDialog.ShowDialog()
        If CustomColorDialogResult = Windows.Forms.DialogResult.OK Then
            BattingLeadersReportAltDataLineBackColor = CustomColorDialog.Color
            SetUpColors()
        End If

    End Sub

    ''' <summary>
    ''' Writes BattingLeadersReportAltDataLineTextColor. The preset comes from the panel, so if the
    ''' panel and the field differ, the dialog opens on the panel's color.
    ''' </summary>
    Private Sub BattingLeadersReportAltDataLineTextColorPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BattingLeadersReportAltDataLineTextColorPanel.Click

        Dim CustomColorDialogResult As DialogResult

        CustomColorDialog.Color = BattingLeadersReportAltDataLineTextColorPanel.BackColor
        CustomColorDialogResult = CustomColorDialog.ShowDialog()
        If CustomColorDialogResult = Windows.Forms.DialogResult.OK Then
            BattingLeadersReportAltDataLineTextColor = CustomColorDialog.Color
            SetUpColors()
        End If

    End Sub

    ''' <summary>
    ''' Writes BattingLeadersReportLinkColor and ends the batting leaders group.
    ''' </summary>
    Private Sub BattingLeadersReportLinkColorPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BattingLeadersReportLinkColorPanel.Click

        Dim CustomColorDialogResult As DialogResult

        CustomColorDialog.Color = BattingLeadersReportLinkColorPanel.BackColor
        CustomColorDialogResult = CustomColorDialog.ShowDialog()
        If CustomColorDialogResult = Windows.Forms.DialogResult.OK Then
            BattingLeadersReportLinkColor = CustomColorDialog.Color
            SetUpColors()
        End If

    End Sub

    ''' <summary>
    ''' Starts the pitching leaders group, again with eleven handlers in the shared order. This one
    ''' writes PitchingLeadersReportPageBackColor.
    ''' </summary>
    Private Sub PitchingLeadersReportPageColorPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PitchingLeadersReportPageColorPanel.Click

        Dim CustomColorDialogResult As DialogResult

        CustomColorDialog.Color = PitchingLeadersReportPageColorPanel.BackColor
        CustomColorDialogResult = CustomColorDialog.ShowDialog()
        If CustomColorDialogResult = Windows.Forms.DialogResult.OK Then
            PitchingLeadersReportPageBackColor = CustomColorDialog.Color
            SetUpColors()
        End If

    End Sub

    ''' <summary>
    ''' Writes PitchingLeadersReportPageTextColor. Cancelling leaves both the field and the form
    ''' untouched.
    ''' </summary>
    Private Sub PitchingLeadersReportPageTextColorPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PitchingLeadersReportPageTextColorPanel.Click

        Dim CustomColorDialogResult As DialogResult

        CustomColorDialog.Color = PitchingLeadersReportPageTextColorPanel.BackColor
        CustomColorDialogResult = CustomColorDialog.ShowDialog()
        If CustomColorDialogResult = Windows.Forms.DialogResult.OK Then
            PitchingLeadersReportPageTextColor = CustomColorDialog.Color
            SetUpColors()
        End If

    End Sub

    ''' <summary>
    ''' Writes PitchingLeadersReportTitleBackColor through the same preset, show and commit steps.
    ''' </summary>
    Private Sub PitchingLeadersReportTitleBackColorPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PitchingLeadersReportTitleBackColorPanel.Click

        Dim CustomColorDialogResult As DialogResult

        CustomColorDialog.Color = PitchingLeadersReportTitleBackColorPanel.BackColor
        CustomColorDialogResult = CustomColorDialog.ShowDialog()
        If CustomColorDialogResult = Windows.Forms.DialogResult.OK Then
            PitchingLeadersReportTitleBackColor = CustomColorDialog.Color
            SetUpColors()
        End If

    End Sub

    ''' <summary>
    ''' Writes PitchingLeadersReportTitleTextColor, with no link to the title back color chosen by
    ''' the previous handler.
    ''' </summary>
    Private Sub PitchingLeadersReportTitleTextColorPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PitchingLeadersReportTitleTextColorPanel.Click

        Dim CustomColorDialogResult As DialogResult

        CustomColorDialog.Color = PitchingLeadersReportTitleTextColorPanel.BackColor
        CustomColorDialogResult = CustomColorDialog.ShowDialog()
        If CustomColorDialogResult = Windows.Forms.DialogResult.OK Then
            PitchingLeadersReportTitleTextColor = CustomColorDialog.Color
            SetUpColors()
        End If

    End Sub

    ''' <summary>
    ''' Writes PitchingLeadersReportLgDivBackColor, and only after the modal dialog closes with OK.
    ''' </summary>
    Private Sub PitchingLeadersReportLgDivBackColorPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PitchingLeadersReportLgDivBackColorPanel.Click

        Dim CustomColorDialogResult As DialogResult

        CustomColorDialog.Color = PitchingLeadersReportLgDivBackColorPanel.BackColor
        CustomColorDialogResult = CustomColorDialog.ShowDialog()
        If CustomColorDialogResult = Windows.Forms.DialogResult.OK Then
            PitchingLeadersReportLgDivBackColor = CustomColorDialog.Color
            SetUpColors()
        End If

    End Sub

    ''' <summary>
    ''' Writes PitchingLeadersReportLgDivTextColor. The dialog is preset from this panel before it
    ''' is shown.
    ''' </summary>
    Private Sub PitchingLeadersReportLgDivTextColorPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PitchingLeadersReportLgDivTextColorPanel.Click

        Dim CustomColorDialogResult As DialogResult

        CustomColorDialog.Color = PitchingLeadersReportLgDivTextColorPanel.BackColor
        CustomColorDialogResult = CustomColorDialog.ShowDialog()
        If CustomColorDialogResult = Windows.Forms.DialogResult.OK Then
            PitchingLeadersReportLgDivTextColor = CustomColorDialog.Color
            SetUpColors()
        End If

    End Sub

    ''' <summary>
    ''' Writes PitchingLeadersReportDataLineBackColor and then calls SetUpColors, in the same order
    ''' as every other handler.
    ''' </summary>
    Private Sub PitchingLeadersReportDataLineBackColorPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PitchingLeadersReportDataLineBackColorPanel.Click

        Dim CustomColorDialogResult As DialogResult

        CustomColorDialog.Color = PitchingLeadersReportDataLineBackColorPanel.BackColor
        CustomColorDialogResult = CustomColorDialog.ShowDialog()
        If CustomColorDialogResult = Windows.Forms.DialogResult.OK Then
            PitchingLeadersReportDataLineBackColor = CustomColorDialog.Color
            SetUpColors()
        End If

    End Sub

    ''' <summary>
    ''' Writes PitchingLeadersReportDataLineTextColor. The Handles clause is the only binding
    ''' between this panel and this method.
    ''' </summary>
    Private Sub PitchingLeadersReportDataLineTextColorPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PitchingLeadersReportDataLineTextColorPanel.Click

        Dim CustomColorDialogResult As DialogResult

        CustomColorDialog.Color = PitchingLeadersReportDataLineTextColorPanel.BackColor
        CustomColorDialogResult = CustomColorDialog.ShowDialog()
        If CustomColorDialogResult = Windows.Forms.DialogResult.OK Then
            PitchingLeadersReportDataLineTextColor = CustomColorDialog.Color
            SetUpColors()
        End If

    End Sub

    ''' <summary>
    ''' Writes PitchingLeadersReportAltDataLineBackColor, independent of the plain data line back
    ''' color.
    ''' </summary>
    Private Sub PitchingLeadersReportAltDataLineBackColorPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PitchingLeadersReportAltDataLineBackColorPanel.Click

        Dim CustomColorDialogResult As DialogResult

        CustomColorDialog.Color = PitchingLeadersReportAltDataLineBackColorPanel.BackColor
        CustomColorDialogResult = CustomColorDialog.ShowDialog()
        If CustomColorDialogResult = Windows.Forms.DialogResult.OK Then
            PitchingLeadersReportAltDataLineBackColor = CustomColorDialog.Color
            SetUpColors()
        End If

    End Sub

    ''' <summary>
    ''' Writes PitchingLeadersReportAltDataLineTextColor, storing the dialog's color unchanged.
    ''' </summary>
    Private Sub PitchingLeadersReportAltDataLineTextColorPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PitchingLeadersReportAltDataLineTextColorPanel.Click

        Dim CustomColorDialogResult As DialogResult

        CustomColorDialog.Color = PitchingLeadersReportAltDataLineTextColorPanel.BackColor
        CustomColorDialogResult = CustomColorDialog.ShowDialog()
        If CustomColorDialogResult = Windows.Forms.DialogResult.OK Then
            PitchingLeadersReportAltDataLineTextColor = CustomColorDialog.Color
            SetUpColors()
        End If

    End Sub

    ''' <summary>
    ''' Writes PitchingLeadersReportLinkColor and closes the last group. New color elements added
    ''' here must follow the same preset, show, test for OK, store and SetUpColors order.
    ''' </summary>
    Private Sub PitchingLeadersReportLinkColorPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PitchingLeadersReportLinkColorPanel.Click

        Dim CustomColorDialogResult As DialogResult

        CustomColorDialog.Color = PitchingLeadersReportLinkColorPanel.BackColor
        CustomColorDialogResult = CustomColorDialog.ShowDialog()
        If CustomColorDialogResult = Windows.Forms.DialogResult.OK Then
            PitchingLeadersReportLinkColor = CustomColorDialog.Color
            SetUpColors()
        End If

    End Sub

#End Region

End Class
