''' <summary>
''' Builds a control array from a form's controls named a prefix plus a number, such as Label1..Label6.
''' </summary>
Public Class ControlArrayUtils
    ''' <summary>
    ''' Returns an array of the controls' own type in which each control stands at the number in its
    ''' name, so Label1 is element 1 and element 0 stays empty.
    ''' </summary>
    Public Shared Function getControlArray(ByVal frm As Form, ByVal controlName As String) As Array
        Dim found As New Dictionary(Of Integer, Control)
        Dim index As Integer
        For Each ctl As Control In frm.Controls
            If ctl.Name.StartsWith(controlName) AndAlso Integer.TryParse(ctl.Name.Substring(controlName.Length), index) Then
                found(index) = ctl
            End If
        Next
        Dim controls As Array = Array.CreateInstance(found.Values.First().GetType(), found.Keys.Max() + 1)
        For Each pair In found
            controls.SetValue(pair.Value, pair.Key)
        Next
        Return controls
    End Function
End Class
