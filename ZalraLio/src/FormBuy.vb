' A FormCss-derived dialog that shows a fixed notice of fees, payment methods and remittance
' instructions. The constructor builds the designer controls, and the Load handler then writes the
' whole notice into Label1 as one multi-line string. Nothing else in this class changes that text
' afterwards.
Imports IxteTo

Public Class FormBuy
    Inherits FormCss

    Public Sub New()
        ' MyBase.New runs the FormCss constructor first, so the base form is initialised before
        ' InitializeComponent adds this form's designer controls.
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub
    ''' <summary>
    ''' The text is set here at load time rather than in the designer. Label1 must already exist,
    ''' which holds because InitializeComponent ran in the constructor. Each vbCrLf ends a displayed
    ''' line, and two in a row leave a blank line between sections.
    ''' </summary>
    Private Sub FormBuy_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The pieces are joined with + and underscore line continuations into a single String
        ' expression. A doubled quote inside a literal shows as one quotation mark in the label.
        ' Long paragraphs are broken by hand with vbCrLf and an indented next piece, so the
        ' label's line layout is fixed by the string itself.
        Me.Label1.Text = "资费标准：" + vbCrLf + _
            "    1.logistics-hub.example信息平台会员费：" + vbCrLf + _
            "        认证会员1000元/年; " + vbCrLf + _
            "        VIP会员 3000元/年。" + vbCrLf + _
            "    2.物流e管通的付费标准如下：" + vbCrLf + _
            "        单机版 2500元；" + vbCrLf + _
            "        企业版 3500元（支持5个客户端），如需增加客户端，200元/个；" + vbCrLf + _
            "        第二年开始收取软件维护费：1000元/年(5个客户端以内），超过5个客户端，每个客户端200元/年维护费。" + vbCrLf + _
            vbCrLf + _
            vbCrLf + _
            "物流e管通的付费方式：" + vbCrLf + _
            "       银行电汇、邮局汇款、到我公司付款、上门收费、支票付费 " + vbCrLf + vbCrLf + _
            "   汇款注意事项： " + vbCrLf + _
            "       1、汇款填写""汇款人名称""或""汇款人""时，尽量使用您在我们公司注册的""公司名称""； " + vbCrLf + _
            "       2、汇款单上必须填写标明注册时我们提供给您的C开头的7位客户ID号(如：C123456。这关系到您的款项是否能及时录入到您的" + vbCrLf + _
            "          客户ID下)；" + vbCrLf + _
            "       3、汇款后请将汇款底单及时传真到本公司""示例集团结算部""(传真号码：000-55500019)，您是否能及时发送汇款传真，直" + vbCrLf + _
            "          接关系到您业务的办理速度； " + vbCrLf + _
            "       4、银行汇款凭证传真，须盖有银行""转讫章""，邮局汇款传真，须有邮局的""邮局日戳""。注：也可以通过电脑扫描汇款底单" + vbCrLf + _
            "          并发送到billing@logistics-hub.example " + vbCrLf + vbCrLf + _
            "  a：银行电汇 " + vbCrLf + _
            "       开户银行：示例银行营业部 " + vbCrLf + _
            "       开户名称：示例物流科技集团 " + vbCrLf + _
            "       帐　　号：00000000000000000000 " + vbCrLf + vbCrLf + _
            "  b：邮局汇款 " + vbCrLf + _
            "       公司名称：示例物流科技集团 " + vbCrLf + _
            "       通信地址：样板路100号 " + vbCrLf + _
            "       邮政编码：000000 " + vbCrLf + vbCrLf + _
            "  c：到我公司付款 " + vbCrLf + _
            "       公司名称：示例物流科技集团 " + vbCrLf + _
            "       公司地址：示例市样板路100号 " + vbCrLf + vbCrLf + _
            "  d：上门收费部分 " + vbCrLf + _
            "　　  　请说明时间、地点、联系方式和业务情况等。（当日下午14:00点以后提交的取款业务将于第二日上午办理）" + vbCrLf + _
            "        注：我公司上门取款由 样例速递服务商提供。" + vbCrLf + vbCrLf + vbCrLf + _
            " 如有任何问题可联系网站工作人员：  " + vbCrLf + _
            "         陈小姐    Tel：55500019  E-mail：chen@logistics-hub.example " + vbCrLf + _
            "         赵先生    Tel：55500029  E-mail：zhao@logistics-hub.example " + vbCrLf + _
            "         孙先生    Tel：55500028  E-mail：sun@logistics-hub.example  " + vbCrLf + _
            "         周先生    Tel：55500023  E-mail：zhou@logistics-hub.example " + vbCrLf + _
            "         吴先生    Tel：55500025  E-mail：wu@logistics-hub.example  " + vbCrLf + _
            "         郑小姐    Tel：55500020  E-mail：zheng@logistics-hub.example  " + vbCrLf + vbCrLf + _
            " 我们的工作时间是：周一至周五9：00AM－5：00PM，相关业务咨询请在工作时间致电或联系网上客服人员；非工作时间，请与网上客服" + vbCrLf + _
            "人员的QQ或MSN留言，或选择发邮件告知。谢谢！ "
    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub
End Class
