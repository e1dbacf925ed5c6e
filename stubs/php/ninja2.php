<?php
// Stand-in for ninja2.php, the patch script that the program bundles, which can't be had here.
// It writes a plain text patch of its own design, not the bundled script's format.
// Usage: php ninja2.php SOURCE MODIFIED OUTPUT FORMAT [INFO]
[, $source, $modified, $output, $format] = $argv + array_fill(0, 5, '');
foreach ([$source, $modified] as $path) {
    if ($path === '' || !file_exists($path)) {
        echo "Input not found: $path\n";
        exit(1);
    }
}

// Relative name => path of every file under a folder, or the file's own name for a file.
function files($path, $prefix = '') {
    if (!is_dir($path)) return [$prefix === '' ? basename($path) : $prefix => $path];
    $found = [];
    foreach (array_diff(scandir($path), ['.', '..']) as $name)
        $found += files("$path/$name", $prefix === '' ? $name : "$prefix/$name");
    return $found;
}

// Offset => new bytes, for each run of bytes in $new that differ from $old.
function runs($old, $new) {
    $runs = [];
    $start = -1;
    for ($i = 0, $n = strlen($new); $i <= $n; $i++) {
        $changed = $i < $n && ($i >= strlen($old) || $old[$i] !== $new[$i]);
        if ($changed && $start < 0) $start = $i;
        if (!$changed && $start >= 0) {
            $runs[$start] = substr($new, $start, $i - $start);
            $start = -1;
        }
    }
    return $runs;
}

$patch = "FORMAT $format\n";
if (isset($argv[5])) {
    $lines = preg_split('/\r?\n/', preg_replace('/^\xEF\xBB\xBF/', '', file_get_contents($argv[5])));
    foreach (['Author', 'Version', 'Title', 'Genre', 'Language', 'Date', 'Website', 'Description'] as $i => $label) {
        $line = "$label: " . ($lines[$i] ?? '') . "\n";
        echo $line;
        $patch .= $line;
    }
}
$sourceFiles = files($source);
foreach (files($modified) as $name => $path) {
    $new = file_get_contents($path);
    $oldPath = is_dir($source) ? ($sourceFiles[$name] ?? null) : $source;
    $runs = runs($oldPath === null ? '' : file_get_contents($oldPath), $new);
    $count = array_sum(array_map('strlen', $runs));
    echo $oldPath === null ? "$name: new file, $count bytes\n" : "$name: $count bytes changed\n";
    if ($oldPath !== null && !$runs) continue;
    $patch .= 'FILE ' . strlen($new) . " $name\n";
    foreach ($runs as $offset => $bytes) $patch .= sprintf("%08X %s\n", $offset, bin2hex($bytes));
}
if (file_put_contents($output, $patch) === false) exit(1);
echo "Patch written: $output (" . strlen($patch) . " bytes)\n";
