<?php
// E-mail verification script: put it on a web host whose outgoing port 25 is open, then add its
// URL in the program's settings (Script tab). The program calls it as script.php?AllParams=X,
// X being Base64 of a JSON request, and reads a Base64 JSON reply.
//   Check request  {"ID","Lang"}                          -> {"Error","Version","Status","FCrDNS"}
//   Verify request {"ID","Email","MailFrom","EmptyMail"}  -> {"Error","Attempts":{"Attempt0":{"Line0":{"query","response","code"},...},...}}
// The MX hosts are tried in order of preference until one accepts the connection; each host tried is one attempt.
// Optional environment: VERIFIER_DNS_SERVER (host[:port], a DNS server to ask instead of the
// system's), VERIFIER_SMTP_PORT (default 25), VERIFIER_TIMEOUT (seconds, default 30).

error_reporting(0);
set_time_limit(300);

$smtp_port = getenv('VERIFIER_SMTP_PORT') ? (int)getenv('VERIFIER_SMTP_PORT') : 25;
$timeout = getenv('VERIFIER_TIMEOUT') ? (int)getenv('VERIFIER_TIMEOUT') : 30;
$dns_server = getenv('VERIFIER_DNS_SERVER');

function reply($data)
{
    header('Content-Type: text/plain');
    echo base64_encode(json_encode($data));
    exit;
}

// A DNS query sent to $server (host[:port]); returns the answers of type $type:
// MX as array(preference, host), A as the address.
function dns_query($server, $name, $type, $timeout)
{
    $parts = explode(':', $server);
    $port = isset($parts[1]) ? (int)$parts[1] : 53;
    $qtype = $type == 'MX' ? 15 : 1;
    $packet = pack('nnnnnn', rand(1, 65535), 0x0100, 1, 0, 0, 0);
    foreach (explode('.', rtrim($name, '.')) as $label) {
        $packet .= chr(strlen($label)) . $label;
    }
    $packet .= "\0" . pack('nn', $qtype, 1);
    $sock = fsockopen('udp://' . $parts[0], $port, $errno, $errstr, $timeout);
    if (!$sock) return array();
    stream_set_timeout($sock, $timeout);
    fwrite($sock, $packet);
    $data = fread($sock, 4096);
    fclose($sock);
    if (strlen($data) < 12) return array();
    $header = unpack('nid/nflags/nqd/nan/nns/nar', $data);
    $pos = 12;
    for ($i = 0; $i < $header['qd']; $i++) {
        dns_name($data, $pos);
        $pos += 4;
    }
    $answers = array();
    for ($i = 0; $i < $header['an']; $i++) {
        dns_name($data, $pos);
        $rr = unpack('ntype/nclass/Nttl/nlength', substr($data, $pos, 10));
        $pos += 10;
        if ($rr['type'] == 15 && $qtype == 15) {
            $pref = unpack('n', substr($data, $pos, 2));
            $p = $pos + 2;
            $answers[] = array($pref[1], dns_name($data, $p));
        } elseif ($rr['type'] == 1 && $qtype == 1) {
            $answers[] = inet_ntop(substr($data, $pos, 4));
        }
        $pos += $rr['length'];
    }
    return $answers;
}

// Reads a (possibly compressed) name at $pos and moves $pos past it.
function dns_name($data, &$pos)
{
    $labels = array();
    $jumped = false;
    $p = $pos;
    while (true) {
        $len = ord($data[$p]);
        if ($len == 0) {
            $p++;
            break;
        }
        if (($len & 0xC0) == 0xC0) {
            if (!$jumped) $pos = $p + 2;
            $jumped = true;
            $p = ((($len & 0x3F) << 8) | ord($data[$p + 1]));
            continue;
        }
        $labels[] = substr($data, $p + 1, $len);
        $p += $len + 1;
    }
    if (!$jumped) $pos = $p;
    return implode('.', $labels);
}

function mx_hosts($domain, $dns_server, $timeout)
{
    if ($dns_server) {
        $mx = dns_query($dns_server, $domain, 'MX', $timeout);
        usort($mx, function ($a, $b) { return $a[0] - $b[0]; });
        return array_map(function ($m) { return $m[1]; }, $mx);
    }
    $hosts = array();
    $weights = array();
    if (!getmxrr($domain, $hosts, $weights)) return array();
    array_multisort($weights, $hosts);
    return $hosts;
}

function host_address($host, $dns_server, $timeout)
{
    if (filter_var($host, FILTER_VALIDATE_IP)) return $host;
    if ($dns_server) {
        $a = dns_query($dns_server, $host, 'A', $timeout);
        return count($a) ? $a[0] : '';
    }
    $ip = gethostbyname($host);
    return $ip == $host ? '' : $ip;
}

// Reads one SMTP reply (all its "NNN-" lines); returns array(code, text).
function smtp_reply($sock)
{
    $text = '';
    while (($line = fgets($sock, 1024)) !== false) {
        $text .= $line;
        if (strlen($line) < 4 || $line[3] != '-') break;
    }
    return array((int)substr($text, 0, 3), trim($text));
}

function smtp_step($sock, $query, &$lines)
{
    if ($query !== '') fwrite($sock, $query . "\r\n");
    list($code, $text) = smtp_reply($sock);
    $lines['Line' . count($lines)] = array('query' => $query, 'response' => $text, 'code' => $code);
    return $code;
}

$raw = isset($_REQUEST['AllParams']) ? $_REQUEST['AllParams'] : '';
$request = json_decode(base64_decode(str_replace(' ', '+', $raw)), true);
if (!is_array($request)) {
    reply(array('Error' => 'Bad request'));
}

if (!isset($request['Email'])) {
    // Check request: the script answers, and tells whether this host's reverse DNS name
    // points back at it (forward-confirmed reverse DNS).
    $ip = isset($_SERVER['SERVER_ADDR']) ? $_SERVER['SERVER_ADDR'] : gethostbyname(gethostname());
    $name = gethostbyaddr($ip);
    $fcrdns = ($name && $name != $ip && gethostbyname($name) == $ip) ? 'OK' : 'Failed';
    reply(array('Error' => '', 'Version' => '1', 'Status' => 'OK', 'FCrDNS' => $fcrdns));
}

$email = trim($request['Email']);
$at = strrpos($email, '@');
if ($at === false) {
    reply(array('Error' => 'Bad email', 'Attempts' => new stdClass()));
}
$domain = substr($email, $at + 1);
$from = !empty($request['EmptyMail']) ? '' : (isset($request['MailFrom']) ? $request['MailFrom'] : '');
$helo = gethostname();

$attempts = array();
foreach (mx_hosts($domain, $dns_server, $timeout) as $host) {
    $lines = array();
    $ip = host_address($host, $dns_server, $timeout);
    $sock = $ip ? fsockopen($ip, $smtp_port, $errno, $errstr, $timeout) : false;
    if (!$sock) {
        $lines['Line0'] = array('query' => 'Connect ' . $host . ':' . $smtp_port, 'response' => $ip ? $errstr : 'No address', 'code' => 421);
        $attempts['Attempt' . count($attempts)] = $lines;
        continue;
    }
    stream_set_timeout($sock, $timeout);
    if (smtp_step($sock, '', $lines) == 220
        && smtp_step($sock, 'HELO ' . $helo, $lines) == 250
        && smtp_step($sock, 'MAIL FROM:<' . $from . '>', $lines) == 250) {
        smtp_step($sock, 'RCPT TO:<' . $email . '>', $lines);
    }
    fwrite($sock, "QUIT\r\n");
    fclose($sock);
    $attempts['Attempt' . count($attempts)] = $lines;
    break;
}

reply(array('Error' => count($attempts) ? '' : 'No MX', 'Attempts' => count($attempts) ? $attempts : new stdClass()));
