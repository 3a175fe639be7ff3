/* Stand-in for the two credui.dll functions (Windows credentials dialog) that the program calls
   when its proxy option is on (Util.Get_Credential / Set_Credential) and Mono lacks.
   There is no sign-in dialog and no credential store here: the prompt answers "cancelled"
   (ERROR_CANCELLED) with no user name or password, so the request goes on through the proxy
   without credentials; the confirmation finds no pending credential (ERROR_NOT_FOUND). */

#define ERROR_CANCELLED 1223
#define ERROR_NOT_FOUND 1168

/* Called as CredUIPromptForCredentials (CharSet.Ansi). */
int CredUIPromptForCredentials(void *pUiInfo, const char *pszTargetName, void *pContext,
                               int dwAuthError, char *pszUserName, int ulUserNameMaxChars,
                               char *pszPassword, int ulPasswordMaxChars, int *pfSave, int dwFlags)
{
    (void)pUiInfo; (void)pszTargetName; (void)pContext; (void)dwAuthError; (void)dwFlags;
    if (pszUserName && ulUserNameMaxChars > 0) pszUserName[0] = 0;
    if (pszPassword && ulPasswordMaxChars > 0) pszPassword[0] = 0;
    if (pfSave) *pfSave = 0;
    return ERROR_CANCELLED;
}

int CredUIConfirmCredentialsW(const void *pszTargetName, int bConfirm)
{
    (void)pszTargetName; (void)bConfirm;
    return ERROR_NOT_FOUND;
}
