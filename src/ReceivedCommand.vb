''' <summary>
''' Holds one received message as plain auto-implemented properties, with no logic, checks or
''' behaviour of its own, so whatever code fills an instance decides every value. Unset fields keep
''' Visual Basic defaults: False for Boolean, 0 for numbers, and Nothing for strings, lists,
''' dictionaries and Object-typed fields. Many fields are typed Object, so they accept any value,
''' Nothing included, and must be cast before use.
''' </summary>
Public Class ReceivedCommand
    Property id As ReceivedId
    Property viewed As Boolean
    Property body As String
    Property type As String
    Property t As Long
    ''' <summary>
    ''' Typed Long, so millisecond counts well past the Integer range fit here. The value reads 0
    ''' when no value was assigned, and code cannot tell that apart from a real zero.
    ''' </summary>
    Property clientReceivedTsMillis As Long
    Property notifyName As String
    Property from As String
    ''' <summary>
    ''' The brackets let the reserved word To serve as a property name. Member access such as msg.to
    ''' needs no brackets.
    ''' </summary>
    Property [to] As String
    Property ack As Integer
    Property invis As Boolean
    Property isNewMsg As Boolean
    Property star As Boolean
    Property kicNotified As Boolean
    Property recvFresh As Boolean
    Property isFromTemplate As Boolean
    Property isAdsMedia As Boolean
    Property pollInvalidated As Boolean
    Property isSentCagPollCreation As Boolean
    Property latestEditMsgKey As Object
    Property latestEditSenderTimestampMs As Object
    ''' <summary>
    ''' Defaults to Nothing rather than an empty list, so callers must check it before iterating.
    ''' The same holds for groupMentions.
    ''' </summary>
    Property mentionedJidList As List(Of String)
    Property groupMentions As List(Of Object)
    Property isEventCanceled As Boolean
    Property eventInvalidated As Boolean
    Property isVcardOverMmsDocument As Boolean
    Property isForwarded As Boolean
    Property isQuestion As Boolean
    Property questionReplyQuotedMessage As Object
    Property questionResponsesCount As Integer
    Property readQuestionResponsesCount As Integer
    Property hasReaction As Boolean
    Property viewMode As String
    ''' <summary>
    ''' Maps string keys to Integer values and stays Nothing until a dictionary is assigned.
    ''' </summary>
    Property messageSecret As Dictionary(Of String, Integer)
    Property productHeaderImageRejected As Boolean
    Property lastPlaybackProgress As Integer
    Property isDynamicReplyButtonsMsg As Boolean
    Property isCarouselCard As Boolean
    Property parentMsgId As Object
    Property callSilenceReason As Object
    Property isVideoCall As Boolean
    Property callDuration As Object
    Property callCreator As Object
    Property callParticipants As Object
    Property isCallLink As Object
    Property callLinkToken As Object
    Property isMdHistoryMsg As Boolean
    Property stickerSentTs As Long
    Property isAvatar As Boolean
    Property lastUpdateFromServerTs As Long
    Property invokedBotWid As Object
    Property bizBotType As Object
    Property botResponseTargetId As Object
    Property botPluginType As Object
    Property botPluginReferenceIndex As Object
    Property botPluginSearchProvider As Object
    Property botPluginSearchUrl As Object
    Property botPluginSearchQuery As Object
    Property botPluginMaybeParent As Boolean
    Property botReelPluginThumbnailCdnUrl As Object
    Property botMessageDisclaimerText As Object
    Property botMsgBodyType As Object
    Property reportingTokenInfo As ReportingTokenInfo
    Property requiresDirectConnection As Object
    Property bizContentPlaceholderType As Object
    Property hostedBizEncStateMismatch As Boolean
    Property senderOrRecipientAccountTypeHosted As Boolean
    Property placeholderCreatedWhenAccountIsHosted As Boolean
    Property groupHistoryBundleMessageKey As Object
    Property groupHistoryBundleMetadata As Object
    Property nonJidMentions As Object
End Class
