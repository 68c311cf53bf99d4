''' <summary>
''' Opens, hides and re-shows MDI child forms by name. OpenForm calls FormIsLoaded first, so each
''' name gets at most one child. Every lookup walks MdiChildren comparing Form.Name, which is the
''' value OpenForm assigns to each new child.
''' </summary>
Module modForm
    Public Sub OpenForm(ByVal strFormName As String, ByVal frmAktuell As Form)

        If Not (FormIsLoaded(strFormName, frmAktuell)) Then
            ' Looks up the class by its short type name in the running assembly. If no type
            ' matches, Array.Find yields Nothing and CreateInstance throws.
            Dim frmNeu As Form = DirectCast(Activator.CreateInstance(Array.Find(System.Reflection.Assembly.GetExecutingAssembly().GetTypes(), Function(t) t.Name = strFormName)), Form)
            frmNeu.Name = strFormName
            frmNeu.MdiParent = frmAktuell
            frmNeu.ControlBox = False
            frmNeu.StartPosition = FormStartPosition.CenterParent
            frmNeu.WindowState = FormWindowState.Maximized
            frmNeu.Show()
        End If

    End Sub

    Public Function FormIsLoaded(ByVal strFormName As String, ByVal frmAktuell As Form) As Boolean

        Dim oFrm As Form
        Dim lngAdd As Boolean

        lngAdd = False

        For Each oFrm In frmAktuell.MdiChildren
            If oFrm.Name = strFormName Then 'vergleiche aktuelles Form mit strFormName
                lngAdd = True
                Exit For
            End If
        Next

        FormIsLoaded = lngAdd

    End Function

    Public Sub FormHide(ByVal strFormName As String, ByVal frmAktuell As Form)

        Dim oFrm As Form

        For Each oFrm In frmAktuell.MdiChildren
            If oFrm.Name = strFormName Then 'vergleiche aktuelles Form mit strFormName
                oFrm.Hide()
                Exit For
            End If
        Next

    End Sub

    Public Sub FormHideShow(ByVal strFormName As String)

        Dim oFrm As Form

        ' Searches the children of the global main form rather than a passed parent, and a name
        ' that is not found does nothing.
        For Each oFrm In aktfrmHaupt.MdiChildren
            If oFrm.Name = strFormName Then 'vergleiche aktuelles Form mit strFormName
                oFrm.Show()
                Exit For
            End If
        Next

    End Sub

End Module
