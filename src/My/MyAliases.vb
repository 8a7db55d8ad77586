Namespace My

    'My.dui and My.duf, as the program's code writes them, are My.Forms and My.Computer.
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MyAliases

        Friend ReadOnly Property dui() As MyProject.MyForms
            Get
                Return MyProject.Forms
            End Get
        End Property

        Friend ReadOnly Property duf() As MyComputer
            Get
                Return MyProject.Computer
            End Get
        End Property
    End Module
End Namespace
