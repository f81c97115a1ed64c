Namespace My.Resources

    ''' <summary>
    ''' The program's resources. The logo art is missing, so LogoKlein is a blank white placeholder
    ''' of the size of the Start window's picture box.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Friend ReadOnly Property LogoKlein() As Global.System.Drawing.Bitmap
            Get
                Dim logo As New Global.System.Drawing.Bitmap(215, 61)
                Using g As Global.System.Drawing.Graphics = Global.System.Drawing.Graphics.FromImage(logo)
                    g.Clear(Global.System.Drawing.Color.White)
                End Using
                Return logo
            End Get
        End Property
    End Module
End Namespace
