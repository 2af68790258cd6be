' Derives from the base class of the vbpInherit8 assembly and redeclares its members under several
' access levels, showing which ones override, which ones hide the base by name, and which ones
' start new members. Each member writes its own path to the debug output, and several then call
' through MyBase, so the derived line appears before the base call.
Option Strict

Public Class clsInherit
    Inherits vbpInherit8.clsBase

    '特権の変数（親クラスの f_strBase は別アセンブリなので見えない）
    Friend f_strBase As String

    '保護された特権の変数
    Protected Friend Shadows pf_strBase As String

    '普通のオーバーライド
    Public Overrides Sub p_mtdBaseOverrides()

        Debug.WriteLine("vbpInherit9/clsInherit/p_mtdBaseOverrides")

        'オーバーライド後であっても、親クラスのメソッドを呼び出すことができる
        MyBase.p_mtdBaseOverrides()

    End Sub

    'Private オーバーライド
    Private Sub m_mtdBaseOverrides()

        Debug.WriteLine("vbpInherit9/clsInherit/m_mtdBaseOverrides")

    End Sub

    '特権でオーバーライド
    Friend Sub f_mtdBaseOverrides()

        Debug.WriteLine("vbpInherit9/clsInherit/f_mtdBaseOverrides")

    End Sub

    '継承先でOverridesをつけずにオーバーライドした場合
    '特権かつ保護されたオーバーライド
    Protected Friend Sub pf_mtdBaseOverrides()

        'オーバーライド後であっても、
        '親クラスのメソッドを呼び出すことができる
        MyBase.pf_mtdBaseOverrides()

    End Sub

    '公開
    Public Sub p_mtdBase()

        Debug.WriteLine("vbpInherit9/clsInherit/p_mtdBase")

        ' p_mtdBase has no Overrides, so it hides the base method by name; calls through a
        ' base-typed reference still reach the base, and MyBase reaches it from here.
        MyBase.p_mtdBase()

    End Sub

    'プライベート
    Private Sub m_mtdBase()

        Debug.WriteLine("vbpInherit9/clsInherit/m_mtdBase")

    End Sub

    '特権
    Friend Sub f_mtdBase()

        Debug.WriteLine("vbpInherit9/clsInherit/f_mtdBase")

    End Sub

    '保護された特権
    Protected Friend Sub pf_mtdBase()

        Debug.WriteLine("vbpInherit9/clsInherit/pf_mtdBase")
        ' Same order as the public version: this class's message first, then the base pf_mtdBase.
        MyBase.pf_mtdBase()

    End Sub


    '継承先で、一般的なプロパティをオーバーライドした場合、
    '公開する
    Public Shadows ReadOnly Property p_prpBase() As String
        Get
            Debug.WriteLine("vbpInherit9/clsInherit/p_prpBase")
            ' Because of Shadows, only references typed as this class reach this getter; the
            ' returned value comes unchanged from the base property.
            Return MyBase.p_prpBase
        End Get
    End Property

    '公開されたプロパティは、
    'プライベートプロパティでShadowsしようとすると、エラーになる。
    'そもそも、何のオーバーライドにもならないので、ありえない...
    Private ReadOnly Property m_prpBase() As String
        Get
            Debug.WriteLine("vbpInherit9/clsInherit/m_prpBase")
        End Get
    End Property

    '公開されたプロパティは、
    '特権プロパティでShadowsしようとすると警告がでる。
    '（以後、情報は名前空間の外に出てしまうので)
    Friend Shadows ReadOnly Property f_prpBase() As String
        Get
            Debug.WriteLine("vbpInherit9/clsInherit/f_prpBase")
        End Get
    End Property

    '公開されたプロパティは、
    '保護されたプロパティでShadowsしようとすると警告がでる。
    '（以後、情報は名前空間の外に出てしまうので)
    Protected Friend Shadows ReadOnly Property pf_prpBase() As String
        Get
            Debug.WriteLine("vbpInherit9/clsInherit/pf_prpBase")
            Return MyBase.pf_prpBase
        End Get
    End Property

End Class
