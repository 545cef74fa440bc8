''' <summary>
''' Tile clicks open modal dialogs through the project's default form instances, and any exception a
''' dialog throws is shown in a message box instead of reaching the caller.
''' </summary>
Public Class Options

	Private Sub TileItem1_ItemClick(ByVal sender As System.Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileItem1.ItemClick
		Try
			' ShowDialog blocks until the theme dialog closes, so this handler returns only after
			' the user dismisses it.
			MemoPad.SelectTheme.ShowDialog()
		Catch ex As Exception
			MsgBox(ex.Message, vbExclamation, "ERROR!")
		End Try
	End Sub
	Private Sub TileItem2_ItemClick(ByVal sender As System.Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileItem2.ItemClick
		Try
			MemoPad.OptimizeManually.ShowDialog()
		Catch ex As Exception
			MsgBox(ex.Message, vbExclamation, "ERROR!")
		End Try

	End Sub

	Private Sub TileItem3_ItemClick(ByVal sender As System.Object, e As DevExpress.XtraEditors.TileItemEventArgs)
		Try
			' Speech settings open only when the saved Activated setting is True; otherwise an
			' explanation of how to activate is shown instead.
			If My.Settings.Activated = True Then
				MemoPad.SpeechSettings.ShowDialog()
			Else
				MsgBox("MemoPad is not activated, please activate MemoPad to use speech recognition. Activating MemoPad is free, all you have to do is download Talvivex Points and click Talvivex shop. Select MemoPad and then select buy MemoPad. Your license will be generated.", vbInformation, "Activate MemoPad")
			End If
		Catch ex As Exception
			MsgBox(ex.Message, vbExclamation, "ERROR!")
		End Try
	End Sub

End Class
