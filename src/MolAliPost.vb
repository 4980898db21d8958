''' <summary>
''' Module members are program-wide globals. Every form reads and writes the same copies, and they
''' live for the whole process.
''' </summary>
Module MolAliPost

    ' 变量定义区********************************************************************************
    Public sLogUserName As String
    Public sAliWangWangPath As String
    Public isLoginAliIm As Boolean ' 是否登录在线交流工具
    Public dtWwAuto As Date ' 上次自动更新时间
    Public iTimerInterval As Integer ' 定时器间隔
    ''' <summary>
    ''' It pairs with iTimerInterval; both are plain integers with no unit enforced here.
    ''' </summary>
    Public iUserTime As Integer ' 已登录时间

    ' 返回信息
    Public sMess_s As String
    Public sMess_v As String

    ' 权限
    Public isAccept As Boolean
    Public isEdit As Boolean
    Public isSelect As Boolean

    ' 工商局备案
    Public isTryb As Boolean

    ' 阿里旺旺变量
    Public iWwInfoId As Integer
    Public iWwId As Integer
    Public sWwUser As String
    Public sWhere As String

    ' 变量定义区********************************************************************************

End Module
