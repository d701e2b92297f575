<?php
// Stand-in for the Horizon account service that the launcher calls at http://localhost/Launcher/index.php.
// action=1 registers the account posted in the form body (username, password, email):
// answers 3 when it is created, 2 when the username is taken.
// Accounts are kept, with hashed passwords, in a file in the temp folder.
$file = sys_get_temp_dir() . '/horizon-accounts.json';
if (($_GET['action'] ?? '') !== '1') {
    exit('0');
}
$fp = fopen($file, 'c+');
flock($fp, LOCK_EX);
$accounts = json_decode(stream_get_contents($fp), true) ?: [];
$username = $_POST['username'] ?? '';
if (isset($accounts[$username])) {
    exit('2');
}
$accounts[$username] = [
    'password' => password_hash($_POST['password'] ?? '', PASSWORD_DEFAULT),
    'email' => $_POST['email'] ?? '',
];
ftruncate($fp, 0);
rewind($fp);
fwrite($fp, json_encode($accounts));
echo '3';
