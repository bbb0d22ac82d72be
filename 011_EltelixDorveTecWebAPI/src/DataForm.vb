' Delegate signatures that turn a data form load reply, with or without its request, into a
' caller-chosen type T.
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Public Delegate Function DataFormDataFactoryDelegate(Of T)(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest) As T

Public Delegate Function DataFormDataFactoryFromReplyDelegate(Of T)(ByVal reply As DataFormLoadReply) As T
