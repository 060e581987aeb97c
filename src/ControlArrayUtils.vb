' Builds indexed control arrays from controls whose names are a shared prefix, an optional
' separator and a number, such as lbl0 and lbl1 or txt_3. Only the direct children of a Form,
' TabPage or GroupBox are searched. Each public function first scans the container for the highest
' all-digit suffix, then asks its private lookup helper for every index from 0 to that number, so
' a missing index leaves Nothing in its slot. The plain variants return an array typed after the
' last control found; the Mixed variants return a Control array that accepts any control type.
' Prefix matching and name lookup both ignore case.
Imports System
Imports Microsoft.VisualBasic
Imports System.Collections


Public Class ControlArrayUtils
    ''' <summary>
    ''' Worked example: with children lbl0, lbl2 and lblX and controlName "lbl", the scan gives
    ''' lastIndex 2. The result is {lbl0, Nothing, lbl2}, typed as Label() if both are labels. lblX
    ''' is skipped because X is not a digit.
    ''' </summary>
    Public Shared Function getControlArray(frm As Form, _
                                           ByVal controlName As String, _
                                           Optional separator As String = "") As Array
        '#### controlName list
        Dim z As Short
        Dim myControlList As New ArrayList
        Dim X1 As Short
        Dim ctlType As Type
        '#### Define params
        Dim el As Control
        Dim num As String
        Dim lastIndex As Short = -1

        For Each el In frm.Controls
            ' IndexOf returns 0 only when the lowercased name starts with the prefix plus
            ' separator. A name that contains it later, such as mylbl1, returns a positive value
            ' and is skipped.
            z = el.Name.ToLower.IndexOf(controlName.ToLower + separator)
            If z = 0 Then
                num = el.Name.Substring(controlName.Length + Len(separator))
                If (IsInteger(num)) Then
                    ' Only the largest index is kept. A suffix above 32767 makes CShort throw. A
                    ' padded suffix such as 01 counts as 1, but that control is not found later,
                    ' because lookup builds names with CStr(index), which has no leading zero.
                    If (Val(num) > lastIndex) Then
                        lastIndex = CShort(Val(num))
                    End If
                End If
            End If
        Next
        ' The default element type is Short. When nothing matches, the function returns an empty
        ' Short array rather than a control array.
        ctlType = lastIndex.GetType
        If (lastIndex > -1) Then

            For X1 = 0 To lastIndex
                Dim ctrl As Control = getControlFromName(frm, controlName, X1, separator)
                ' Every found control overwrites ctlType, so the last non-Nothing control sets the
                ' array type. ToArray(ctlType) copies into an array of that type, so all found
                ' controls must share it or the copy raises a cast error; use the Mixed variant
                ' for such names.
                If (Not ctrl Is Nothing) Then ctlType = ctrl.GetType
                myControlList.Add(ctrl)
            Next

        End If
        Return myControlList.ToArray(ctlType)
    End Function


    ''' <summary>
    ''' Get a array of controls of different types
    ''' </summary>
    Public Shared Function getMixedControlArray(frm As Form, _
                                                ByVal controlName As String, _
                                                Optional separator As String = "") As Control()
        '#### controlName list
        Dim z As Short
        ' Uses the same two-pass scan as getControlArray, but the result is always a Control
        ' array. Controls of different types can therefore share one prefix, and no match gives an
        ' empty Control array.
        Dim myControlList As New ArrayList
        Dim X1 As Short
        '#### Define params
        Dim el As Control
        Dim num As String
        Dim lastIndex As Short = -1

        For Each el In frm.Controls
            z = el.Name.ToLower.IndexOf(controlName.ToLower + separator)
            If z = 0 Then
                num = el.Name.Substring(controlName.Length + Len(separator))
                If (IsInteger(num)) Then
                    If (Val(num) > lastIndex) Then
                        lastIndex = CShort(Val(num))
                    End If
                End If
            End If
        Next
        If (lastIndex > -1) Then
            For X1 = 0 To lastIndex
                Dim ctrl As Control = getControlFromName(frm, controlName, X1, separator)
                myControlList.Add(ctrl)
            Next
        End If
        Return myControlList.ToArray(GetType(Control))
    End Function

    ''' <summary>
    ''' Looks for the exact name prefix plus separator plus index, ignoring case, among the form's
    ''' direct children only. Controls inside panels, tab pages or group boxes on the form are not
    ''' seen. Returns Nothing when the name is absent, and callers store that as a gap.
    ''' </summary>
    Private Shared Function getControlFromName(ByRef frm As Form, ByVal controlName As String, ByVal index As Short, ByVal separator As String) As Control
        controlName = controlName + separator + CStr(index)
        For Each el As Control In frm.Controls
            If (String.Compare(el.Name, controlName, True) = 0) Then Return el
        Next
        Return Nothing
    End Function

    'New routine for tab page controls

    Public Shared Function getControlArrayTab(frm As TabPage, _
                                          ByVal controlName As String, _
                                          Optional separator As String = "") As Array
        '#### controlName list
        Dim z As Short
        ' TabPage form of getControlArray, searching only the page's own children through
        ' getControlFromNameTab. Gaps, typing and empty matches behave the same way.
        Dim myControlList As New ArrayList
        Dim X1 As Short
        Dim ctlType As Type
        '#### Define params
        Dim el As Control
        Dim num As String
        Dim lastIndex As Short = -1

        For Each el In frm.Controls
            z = el.Name.ToLower.IndexOf(controlName.ToLower + separator)
            If z = 0 Then
                num = el.Name.Substring(controlName.Length + Len(separator))
                If (IsInteger(num)) Then
                    If (Val(num) > lastIndex) Then
                        lastIndex = CShort(Val(num))
                    End If
                End If
            End If
        Next
        ctlType = lastIndex.GetType
        If (lastIndex > -1) Then

            For X1 = 0 To lastIndex
                Dim ctrl As Control = getControlFromNameTab(frm, controlName, X1, separator)
                If (Not ctrl Is Nothing) Then ctlType = ctrl.GetType
                myControlList.Add(ctrl)
            Next

        End If
        Return myControlList.ToArray(ctlType)
    End Function


    ''' <summary>
    ''' Get a array of controls of different types for tab page
    ''' </summary>
    Public Shared Function getMixedControlArrayTab(frm As TabPage, _
                                               ByVal controlName As String, _
                                               Optional separator As String = "") As Control()
        '#### controlName list
        Dim z As Short
        ' TabPage form of getMixedControlArray, always returning a Control array, with Nothing for
        ' each missing index.
        Dim myControlList As New ArrayList
        Dim X1 As Short
        '#### Define params
        Dim el As Control
        Dim num As String
        Dim lastIndex As Short = -1

        For Each el In frm.Controls
            z = el.Name.ToLower.IndexOf(controlName.ToLower + separator)
            If z = 0 Then
                num = el.Name.Substring(controlName.Length + Len(separator))
                If (IsInteger(num)) Then
                    If (Val(num) > lastIndex) Then
                        lastIndex = CShort(Val(num))
                    End If
                End If
            End If
        Next
        If (lastIndex > -1) Then
            For X1 = 0 To lastIndex
                Dim ctrl As Control = getControlFromNameTab(frm, controlName, X1, separator)
                myControlList.Add(ctrl)
            Next
        End If
        Return myControlList.ToArray(GetType(Control))
    End Function

    ''' <summary>
    ''' Same exact, case-insensitive lookup as getControlFromName, over the tab page's direct
    ''' children.
    ''' </summary>
    Private Shared Function getControlFromNameTab(ByRef frm As TabPage, ByVal controlName As String, ByVal index As Short, ByVal separator As String) As Control
        controlName = controlName + separator + CStr(index)
        For Each el As Control In frm.Controls
            If (String.Compare(el.Name, controlName, True) = 0) Then Return el
        Next
        Return Nothing
    End Function

    Public Shared Function getControlArrayGroupBox(frm As GroupBox, _
                                          ByVal controlName As String, _
                                          Optional separator As String = "") As Array
        '#### controlName list
        Dim z As Short
        ' GroupBox form of getControlArray. The scan, the gap handling and the rule that the last
        ' found control sets the array type all apply to the group box's own children.
        Dim myControlList As New ArrayList
        Dim X1 As Short
        Dim ctlType As Type
        '#### Define params
        Dim el As Control
        Dim num As String
        Dim lastIndex As Short = -1

        For Each el In frm.Controls
            z = el.Name.ToLower.IndexOf(controlName.ToLower + separator)
            If z = 0 Then
                num = el.Name.Substring(controlName.Length + Len(separator))
                If (IsInteger(num)) Then
                    If (Val(num) > lastIndex) Then
                        lastIndex = CShort(Val(num))
                    End If
                End If
            End If
        Next
        ctlType = lastIndex.GetType
        If (lastIndex > -1) Then

            For X1 = 0 To lastIndex
                Dim ctrl As Control = getControlFromNameGroupBox(frm, controlName, X1, separator)
                If (Not ctrl Is Nothing) Then ctlType = ctrl.GetType
                myControlList.Add(ctrl)
            Next

        End If
        Return myControlList.ToArray(ctlType)
    End Function

    Public Shared Function getMixedControlArrayGroupBox(frm As GroupBox, _
                                           ByVal controlName As String, _
                                           Optional separator As String = "") As Control()
        '#### controlName list
        Dim z As Short
        ' GroupBox form of getMixedControlArray, returning a Control array whatever the control
        ' types are.
        Dim myControlList As New ArrayList
        Dim X1 As Short
        '#### Define params
        Dim el As Control
        Dim num As String
        Dim lastIndex As Short = -1

        For Each el In frm.Controls
            z = el.Name.ToLower.IndexOf(controlName.ToLower + separator)
            If z = 0 Then
                num = el.Name.Substring(controlName.Length + Len(separator))
                If (IsInteger(num)) Then
                    If (Val(num) > lastIndex) Then
                        lastIndex = CShort(Val(num))
                    End If
                End If
            End If
        Next
        If (lastIndex > -1) Then
            For X1 = 0 To lastIndex
                Dim ctrl As Control = getControlFromNameGroupBox(frm, controlName, X1, separator)
                myControlList.Add(ctrl)
            Next
        End If
        Return myControlList.ToArray(GetType(Control))
    End Function

    ''' <summary>
    ''' Same lookup as getControlFromName, over the group box's direct children, returning Nothing
    ''' when the indexed name is absent.
    ''' </summary>
    Private Shared Function getControlFromNameGroupBox(ByRef frm As GroupBox, ByVal controlName As String, ByVal index As Short, ByVal separator As String) As Control
        controlName = controlName + separator + CStr(index)
        For Each el As Control In frm.Controls
            If (String.Compare(el.Name, controlName, True) = 0) Then Return el
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Returns True only for a non-empty string in which every character passes Char.IsDigit.
    ''' Signs, spaces and decimal points all fail, so Val and CShort later see only digit strings.
    ''' </summary>
    Private Shared Function IsInteger(ByVal Value As String) As Boolean
        'quick test
        If Value = "" Then
            ' An empty suffix comes from a name equal to the prefix plus separator. Rejecting it
            ' keeps that control from counting as index 0.
            Return False
        End If
        'Test numbers
        For Each c As Char In Value
            ' http://msdn2.microsoft.com/en-us/library/9s8hk5ds(VS.71).aspx
            If Char.IsDigit(c) = False Then
                Return False
            End If
        Next

        Return True
    End Function 'IsInteger

End Class
