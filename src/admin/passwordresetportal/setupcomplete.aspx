<%@ Page %>
<!DOCTYPE html>
<html xmlns="http://www.w3.org/1999/xhtml">
<head>
    <title>Password Reset Portal Setup Complete</title>
    <link href="/App_Themes/stylesheet-8000.css" rel="stylesheet" type="text/css" />
</head>
<body>
    <div class="outerPageContainer">
        <div class="innerPageContainer">
            <div class="paddingContainer">
                <div class="title">Password Reset Portal Setup Complete</div>
                <div class="line" style="width: 325px;"></div>
                <p>The settings for your domain have been saved, and you now hold the Password Reset Portal roles. The Navigation Menu items to the left are now enabled for you.</p>
            </div>
        </div>
    </div>
</body>
</html>
