' Plain stand-in for the webhook listener service that ValnoTix configures: another program, not rebuilt here.
' The build puts AnytimeCollectWebhookListenerSvc.dll beside ValnoTix.exe, so that the form can open its
' settings file, AnytimeCollectWebhookListenerSvc.dll.config, there. It does nothing.
