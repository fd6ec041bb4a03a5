<%@ Page %>
<!DOCTYPE html>
<html xmlns="http://www.w3.org/1999/xhtml">
<head>
    <title>Privileged Account Information</title>
    <link href="/App_Themes/stylesheet-8000.css" rel="stylesheet" type="text/css" />
</head>
<body>
    <div class="paddingContainer">
        <div class="title">Privileged Account Information</div>
        <div class="line" style="width: 325px;"></div>
        <p>Please specify account in the format of domain\userid.</p>
        <p>This account must have permissions to query Security Group memberships, and also to reset the password for user's accounts in Active Directory.</p>
        <p>Your domain must be configured for LDAP over SSL on Port 636.</p>
    </div>
</body>
</html>
