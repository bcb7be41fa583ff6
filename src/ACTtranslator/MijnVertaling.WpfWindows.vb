' Translates a window when an event fires: if the current root name contains resource text, sets a
' late-bound property on the sender from a looked-up string, then passes another of its properties
' to TranslateTree.
Namespace ACTtranslator
Partial Public Class MijnVertaling

    Private Sub ApplyTranslation(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' InStr returns 0 when _currentRootName is Nothing, so a missing name skips this block
            ' instead of throwing.
            If InStr(_currentRootName, StringResources.bytf(-1247058562)) <> 0 Then
                Try
                    If LookupText(StringResources.bytf(-1247059486) & _currentRootName) <> String.Empty Then
                        ' An empty lookup leaves the property unchanged, and the inner Catch lets
                        ' tree translation proceed after a failed set.
                        CallByName(sender, StringResources.bytf(-1247057284), CallType.Let, LookupText(StringResources.bytf(-1247059486) & _currentRootName))
                    End If
                Catch
                End Try

                If CallByName(sender, StringResources.bytf(-1247057336), CallType.Get) IsNot Nothing Then
                    TranslateTree(CallByName(sender, StringResources.bytf(-1247057336), CallType.Get))
                End If
            End If
        Catch

        End Try


        ' Runs independently of the first block, so a name matching both tests is processed twice;
        ' Contains throws on Nothing, which the outer Catch swallows.
        Try
            If _currentRootName.Contains(StringResources.bytf(-1247057318)) Then
                Try
                    If LookupText(StringResources.bytf(-1247059486) & _currentRootName) <> String.Empty Then
                        CallByName(sender, StringResources.bytf(-1247057284), CallType.Let, LookupText(StringResources.bytf(-1247059486) & _currentRootName))
                    End If
                Catch
                End Try

                If CallByName(sender, StringResources.bytf(-1247057336), CallType.Get) IsNot Nothing Then
                    TranslateTree(CallByName(sender, StringResources.bytf(-1247057336), CallType.Get))
                End If
            End If
        Catch

        End Try
    End Sub

End Class
End Namespace
