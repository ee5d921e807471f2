Namespace My.Resources
    ''' <summary>The Sinhala texts of the menus, toolbar, columns and dialogs, read from sinLang.resx.</summary>
    Friend Class sinLang
        Private Shared resourceMan As Global.System.Resources.ResourceManager

        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("Info_Locker.sinLang", GetType(sinLang).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend Shared ReadOnly Property filemenuitem() As String
            Get
                Return ResourceManager.GetString("filemenuitem")
            End Get
        End Property

        Friend Shared ReadOnly Property newmenuitem() As String
            Get
                Return ResourceManager.GetString("newmenuitem")
            End Get
        End Property

        Friend Shared ReadOnly Property removefileitem() As String
            Get
                Return ResourceManager.GetString("removefileitem")
            End Get
        End Property

        Friend Shared ReadOnly Property savetoolbar() As String
            Get
                Return ResourceManager.GetString("savetoolbar")
            End Get
        End Property

        Friend Shared ReadOnly Property exitflieitem() As String
            Get
                Return ResourceManager.GetString("exitflieitem")
            End Get
        End Property

        Friend Shared ReadOnly Property editfileitem() As String
            Get
                Return ResourceManager.GetString("editfileitem")
            End Get
        End Property

        Friend Shared ReadOnly Property moveupfileitem() As String
            Get
                Return ResourceManager.GetString("moveupfileitem")
            End Get
        End Property

        Friend Shared ReadOnly Property movedownfileitem() As String
            Get
                Return ResourceManager.GetString("movedownfileitem")
            End Get
        End Property

        Friend Shared ReadOnly Property optionsfileitem() As String
            Get
                Return ResourceManager.GetString("optionsfileitem")
            End Get
        End Property

        Friend Shared ReadOnly Property encryptfileitem() As String
            Get
                Return ResourceManager.GetString("encryptfileitem")
            End Get
        End Property

        Friend Shared ReadOnly Property settingsfileitem() As String
            Get
                Return ResourceManager.GetString("settingsfileitem")
            End Get
        End Property

        Friend Shared ReadOnly Property helpfileitem() As String
            Get
                Return ResourceManager.GetString("helpfileitem")
            End Get
        End Property

        Friend Shared ReadOnly Property supportfileitem() As String
            Get
                Return ResourceManager.GetString("supportfileitem")
            End Get
        End Property

        Friend Shared ReadOnly Property visitwebfileitem() As String
            Get
                Return ResourceManager.GetString("visitwebfileitem")
            End Get
        End Property

        Friend Shared ReadOnly Property aboutfileitem() As String
            Get
                Return ResourceManager.GetString("aboutfileitem")
            End Get
        End Property

        Friend Shared ReadOnly Property newtoolbar() As String
            Get
                Return ResourceManager.GetString("newtoolbar")
            End Get
        End Property

        Friend Shared ReadOnly Property removetoolbar() As String
            Get
                Return ResourceManager.GetString("removetoolbar")
            End Get
        End Property

        Friend Shared ReadOnly Property supporttoolbar() As String
            Get
                Return ResourceManager.GetString("supporttoolbar")
            End Get
        End Property

        Friend Shared ReadOnly Property likeustoolbar() As String
            Get
                Return ResourceManager.GetString("likeustoolbar")
            End Get
        End Property

        Friend Shared ReadOnly Property namecolumnheader2() As String
            Get
                Return ResourceManager.GetString("namecolumnheader2")
            End Get
        End Property

        Friend Shared ReadOnly Property valuecolumnheader3() As String
            Get
                Return ResourceManager.GetString("valuecolumnheader3")
            End Get
        End Property

        Friend Shared ReadOnly Property descolumn() As String
            Get
                Return ResourceManager.GetString("descolumn")
            End Get
        End Property

        Friend Shared ReadOnly Property OKbutton() As String
            Get
                Return ResourceManager.GetString("OKbutton")
            End Get
        End Property

        Friend Shared ReadOnly Property Cancelbutton() As String
            Get
                Return ResourceManager.GetString("Cancelbutton")
            End Get
        End Property

        Friend Shared ReadOnly Property newpassttile() As String
            Get
                Return ResourceManager.GetString("newpassttile")
            End Get
        End Property

        Friend Shared ReadOnly Property typepasstxt() As String
            Get
                Return ResourceManager.GetString("typepasstxt")
            End Get
        End Property

        Friend Shared ReadOnly Property againtxt() As String
            Get
                Return ResourceManager.GetString("againtxt")
            End Get
        End Property

        Friend Shared ReadOnly Property showcharstxt() As String
            Get
                Return ResourceManager.GetString("showcharstxt")
            End Get
        End Property
    End Class
End Namespace
