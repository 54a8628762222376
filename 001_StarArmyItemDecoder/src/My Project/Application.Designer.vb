Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Star_Army_Item_Decoder.Form1
        End Sub
    End Class
End Namespace
