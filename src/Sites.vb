''' <summary>
''' Dialog for picking 5' and 3' restriction enzyme sites from two combo boxes, each filled from the
''' same collection with a placeholder entry at index 0. In insert mode every position of each
''' enzyme gets its own entry and both combos need a real choice before OK is enabled; otherwise
''' each enzyme gets one entry and only the 5' choice is needed. The selection handlers store the
''' trimmed entry text in a shared two-element array, which the RESites property returns after the
''' dialog closes.
''' </summary>
Public Class Sites
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Public Sub New(ByVal REs As Collection, ByVal Title As String, ByVal Insert As Boolean)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Me.Text = Title
        ' This must be set before the SelectedIndex assignments below, because those fire the
        ' change handlers that branch on it.
        bInsert = Insert

        If Insert = True Then
            Label3.Text = "Select the 5' and 3' restriction enzymne sites"
        End If

        Dim i As Integer
        Dim re1 As Form1.resite

        If Insert = True Then
            cbo3.Items.Add(" Select a restriction enzyme site")
            cbo5.Items.Add(" Select a restriction enzyme site")

            'dump the RE's into the comboboxes
            For Each re1 In REs
                For i = 0 To re1.Places.GetUpperBound(0)
                    ' Positions are shown one-based, so a Places value of 99 is listed as
                    ' "(100bps)".
                    cbo3.Items.Add(re1.theNames.PadRight(15) & "(" & re1.Places(i) + 1 & "bps)")
                    cbo5.Items.Add(re1.theNames.PadRight(15) & "(" & re1.Places(i) + 1 & "bps)")
                Next i
            Next
        Else
            cbo3.Items.Add(" Select an enzyme")
            cbo5.Items.Add(" Select an enzyme")

            'dump the RE's into the comboboxes
            For Each re1 In REs
                cbo3.Items.Add(re1.theNames.PadRight(15) & "(" & re1.Place + 1 & "bps)")
                cbo5.Items.Add(re1.theNames.PadRight(15) & "(" & re1.Place + 1 & "bps)")
            Next
        End If

        ' Choosing the placeholder runs the handlers, which disable OK and clear the stored text
        ' until a real entry is picked.
        cbo5.SelectedIndex = 0
        cbo3.SelectedIndex = 0

    End Sub

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


    ''' <summary>
    ''' Index 0 holds the 5' choice and index 1 the 3' choice; an empty string means nothing is
    ''' chosen.
    ''' </summary>
    Dim re() As String = {"", ""}
    Dim bInsert As Boolean

    Private Sub cbo5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbo5.SelectedIndexChanged
        If bInsert = True Then
            If cbo5.SelectedIndex = 0 Then
                OK_Button.Enabled = False
                re(0) = ""
            Else
                ' OK is enabled only once the other combo already holds a choice.
                If re(1) <> "" Then OK_Button.Enabled = True
                re(0) = cbo5.Text.Trim
            End If
        Else
            If cbo5.SelectedIndex = 0 Then
                OK_Button.Enabled = False
                re(0) = ""
            Else
                OK_Button.Enabled = True
                re(0) = cbo5.Text.Trim
            End If
        End If
    End Sub

    Private Sub cbo3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbo3.SelectedIndexChanged
        If bInsert = True Then
            If cbo3.SelectedIndex = 0 Then
                OK_Button.Enabled = False
                re(1) = ""
            Else
                If re(0) <> "" Then OK_Button.Enabled = True
                re(1) = cbo3.Text.Trim
            End If
        Else
            ' Outside insert mode the 3' choice is optional and never changes OK.
            If cbo3.SelectedIndex = 0 Then
                re(1) = ""
            Else
                re(1) = cbo3.Text.Trim
            End If
        End If
    End Sub

    Friend ReadOnly Property RESites() As String()
        Get
            ' With no 3' choice, the 5' site is returned in both slots.
            If re(1) = "" Then re(1) = re(0)
            Return re
        End Get
    End Property

End Class
