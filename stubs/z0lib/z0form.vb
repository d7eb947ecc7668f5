' Stand-in for the maker's z0lib framework library: the form part. A form's definition is the
' INI-style file named after the form beside KSP.exe ([Action] buttons, edit sets, check sets).
Imports System.Windows.Forms

Public Class z0form
    Public thisObject As Object

    ' The form's definition file, such as NSPR0070MainForm.ini.
    Private Function ldefineFile() As String
        Return thisObject.GetType().Name & ".ini"
    End Function

    ' The control of that name anywhere on the form, inside group boxes too, or Nothing.
    Private Function lfindControl(ByVal vpstr_name As String) As Control
        Dim lvctl_found() As Control = CType(thisObject, Control).Controls.Find(vpstr_name, True)
        If lvctl_found.Length = 0 Then Return Nothing
        Return lvctl_found(0)
    End Function

    ' Wires each button of [Action] ("button=mode,param,...") to the form's dispatch, then applies
    ' the edit set "Init".
    Public Function init() As Boolean
        Dim lvcol_actions As List(Of KeyValuePair(Of String, String)) = readSection(ldefineFile(), "Action")
        If lvcol_actions Is Nothing Then Return False
        For Each lvkvp_action As KeyValuePair(Of String, String) In lvcol_actions
            Dim lvstr_parts() As String = lvkvp_action.Value.Split(","c)
            Dim lvctl_button As Control = lfindControl(lvkvp_action.Key)
            If lvctl_button Is Nothing Then Return False
            AddHandler lvctl_button.Click, Sub(sender As Object, e As EventArgs)
                                               Dim lvstr_retvalue As String = ""
                                               Dim lvstr_errormessage As String = ""
                                               Dim lvstr_params() As String = lvstr_parts.Skip(1).ToArray()
                                               thisObject.dispatch(lvstr_parts(0), lvstr_retvalue, lvstr_errormessage, lvstr_params)
                                           End Sub
        Next
        Return editItems("Init")
    End Function

    ' Sets each item of the section: a radio button's or check box's checked state, else the text.
    Public Function editItems(ByVal vpstr_name As String) As Boolean
        Dim lvcol_items As List(Of KeyValuePair(Of String, String)) = readSection(ldefineFile(), vpstr_name)
        If lvcol_items Is Nothing Then Return False
        For Each lvkvp_item As KeyValuePair(Of String, String) In lvcol_items
            Dim lvctl_item As Control = lfindControl(lvkvp_item.Key)
            If lvctl_item Is Nothing Then Return False
            If TypeOf lvctl_item Is RadioButton OrElse TypeOf lvctl_item Is CheckBox Then
                CObj(lvctl_item).Checked = CBool(lvkvp_item.Value)
            Else
                lvctl_item.Text = lvkvp_item.Value
            End If
        Next
        Return True
    End Function

    ' Checks each item of the section ("field=number,label" or "field=month,label"): not empty,
    ' digits only, and for a month 1 to 12. The first failure shows its error and takes the focus.
    Public Function checkItems(ByVal vpstr_name As String, ByVal vpbln_message As Boolean) As Boolean
        Dim lvcol_items As List(Of KeyValuePair(Of String, String)) = readSection(ldefineFile(), vpstr_name)
        If lvcol_items Is Nothing Then Return False
        For Each lvkvp_item As KeyValuePair(Of String, String) In lvcol_items
            Dim lvstr_rule() As String = lvkvp_item.Value.Split(","c)
            Dim lvstr_value As String = getPropString(lvkvp_item.Key)
            Dim lvstr_error As String = ""
            If lvstr_value = "" Then
                lvstr_error = "empty"
            ElseIf lvstr_value Like "*[!0-9]*" Then
                lvstr_error = "number"
            ElseIf lvstr_rule(0) = "month" AndAlso (CInt(lvstr_value) < 1 OrElse CInt(lvstr_value) > 12) Then
                lvstr_error = "month"
            End If
            If lvstr_error <> "" Then
                If vpbln_message Then
                    Call New z0dispMessage().dispError(String.Format(New z0message().getMessage("check", lvstr_error, True), lvstr_rule(1)), "checkItems", 0)
                    lfindControl(lvkvp_item.Key).Focus()
                End If
                Return False
            End If
        Next
        Return True
    End Function

    Public Function getPropString(ByVal vpstr_name As String) As String
        Return lfindControl(vpstr_name).Text
    End Function

    Public Sub setPropString(ByVal vpstr_name As String, ByVal vpstr_value As String)
        lfindControl(vpstr_name).Text = vpstr_value
    End Sub

    Public Function getPropBoolean(ByVal vpstr_name As String) As Boolean
        Return CObj(lfindControl(vpstr_name)).Checked
    End Function

    ' Closes the form, which ends Application.Run and so the program.
    Public Sub term()
        thisObject.Close()
    End Sub

End Class
