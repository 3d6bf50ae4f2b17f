Imports System.Windows.Forms
Imports System.ComponentModel
Imports System.Globalization
Imports System.Threading

Public Class LanguageHelper
    '设置语言
    Public Shared Function SetLanguage(ByVal languageName As String, ByVal frm As Form) As Boolean
        ' Any exception, such as an unknown culture name from GetCultureInfo, is caught and
        ' returned as False, and the thread's cultures may already be changed by then.
        Try
            ' Both cultures are set only on the calling thread; the UI culture decides which
            ' localized resources the manager below reads.
            Thread.CurrentThread.CurrentUICulture = CultureInfo.GetCultureInfo(languageName)
            Thread.CurrentThread.CurrentCulture = CultureInfo.GetCultureInfo(languageName)

            ' The manager is built after the cultures change so that it looks up this form type's
            ' resources for the new language.
            Dim rm As ComponentResourceManager = New ComponentResourceManager(frm.GetType())
            '这里该Form有一个语言资源文件，这里foreach循环获得该资源的中控件并应用该资源的外观相关的属性。
            rm.ApplyResources(frm, "$this")
            ApplyResouce(frm, rm)
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Walks child controls depth-first, applying each one's resources before recursing into its
    ''' children.
    ''' </summary>
    Private Shared Sub ApplyResouce(ByVal control As Control, ByVal res As System.ComponentModel.ComponentResourceManager)
        '这里foreach循环获得该资源的中控件并应用该资源的外观相关的特性。
        Dim ctl As Control
        For Each ctl In control.Controls
            ' Resources are looked up by control Name, so a renamed control no longer picks up its
            ' translated text.
            res.ApplyResources(ctl, ctl.Name)
            ApplyResouce(ctl, res)
            ' ToolStrip items are not in Controls, so they need their own walk.
            If ctl.GetType Is GetType(ToolStrip) = True Or ctl.GetType.IsSubclassOf(GetType(ToolStrip)) = True Then
                ApplyResouce(CType(ctl, ToolStrip), res)
            End If

        Next ctl
    End Sub
    Private Shared Sub ApplyResouce(ByVal toolstrip As ToolStrip, ByVal resources As ComponentResourceManager)
        If toolstrip.Items.Count > 0 Then
            Dim toolStripItem As ToolStripItem
            For Each toolStripItem In toolstrip.Items
                ApplyResouce(toolStripItem, resources)
            Next toolStripItem
        End If
    End Sub
    ''' <summary>
    ''' Applies one item's resources, then recurses into its drop-down items to any depth.
    ''' </summary>
    Private Shared Sub ApplyResouce(ByVal item As ToolStripItem, ByVal resources As System.ComponentModel.ComponentResourceManager)
        resources.ApplyResources(item, item.Name)
        '下面是处理二级菜单 
        If item.GetType.IsSubclassOf(GetType(ToolStripDropDownItem)) Then
            Dim item2 As ToolStripDropDownItem = CType(item, ToolStripDropDownItem)
            If item2.DropDownItems.Count > 0 Then
                Dim toolStripItem As ToolStripItem
                For Each toolStripItem In item2.DropDownItems
                    ApplyResouce(toolStripItem, resources)
                Next toolStripItem
            End If
        End If
    End Sub

End Class
