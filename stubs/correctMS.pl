#!/usr/bin/perl
# Stand-in for correctMS.pl, the correction program that FluxY configures and runs. It corrects
# nothing: it reads the config.txt that the window wrote in the current folder, writes what it read
# and what it found to correctMS.log there, and prints one line for each problem it found.
use strict;
use warnings;

my @labels = ('MS Data File Name', 'MS Data File Type', 'MS Data Type', 'Derivatizing Agent',
    'Type of Data to Process [A|R]', 'Number of replicate data sets', 'Replicate Column Header File',
    '- Experimental titles (1/rep)', 'M-1 Data Present', 'M+numC+1 Data Present',
    'Detector Limit Threshold', 'Poor Peak Threshold', 'Retention Time Threshold',
    'Optional RT Data File', '- RT Data File Name', 'Data Value threshold', 'Average Carbon Labelling',
    'Proton Loss (M-1)', 'Proton Gain (M+1)', 'Natural Abundance', 'Original Biomass', '- OB Data File',
    'Retention Time Matrix', 'Measurement Data Matrix', 'Processed Data Matrix', '- Avg over replicates',
    '- Standard deviations', 'Generate Model Data', '- Generate Format', '- In Model Files',
    '- Append Data', '- Model Files', 'S.D. Additive Constant');
my %allowed = ('MS Data File Type' => [qw(TSV MAM QL)], 'MS Data Type' => [qw(AA FA GY GL CW SM)],
    'Derivatizing Agent' => [qw(TBDMS TMS TFAA Ac2O)], 'Type of Data to Process [A|R]' => [qw(A R)],
    '- Generate Format' => [qw(MS LM OF C2)]);
my @files = (['Replicate Column Header File', '- Experimental titles (1/rep)'],
    ['Optional RT Data File', '- RT Data File Name'], ['Original Biomass', '- OB Data File'],
    ['- In Model Files', '- Model Files']);

if (@ARGV && $ARGV[0] eq '-h') {
    print "usage: correctMS.pl [-h]\n",
        "Reads config.txt in the current folder, 'label: value' on each line, with these labels:\n",
        map { "  $_\n" } @labels;
    exit 0;
}

open my $config, '<:encoding(UTF-8)', 'config.txt' or do { print "No config.txt in this folder\n"; exit 1 };
my (%value, @read, @problems);
while (my $line = <$config>) {
    $line =~ s/^\x{FEFF}//;
    $line =~ s/\s+\z//;
    next if $line =~ m{^\s*(//|\z)} or $line !~ /^\s*([^:]*?)\s*:\s*(.*)$/;
    $value{$1} = $2;
    push @read, "$1: $2";
}
close $config;

my $data = $value{'MS Data File Name'} // '';
push @problems, $data eq '' ? 'No MS data file name' : -f $data ? () : "MS data file not found: $data";
for (@files) {
    my ($flag, $name) = @$_;
    my $file = $value{$name} // '';
    push @problems, "$name file not found: $file" if ($value{$flag} // '') eq 'Y' and not -f $file;
}
for my $label (grep { exists $allowed{$_} } @labels) {
    my $given = $value{$label} // '';
    push @problems, "$label not known: $given" unless grep { $_ eq $given } @{ $allowed{$label} };
}
my $replicates = $value{'Number of replicate data sets'} // '';
push @problems, "Number of replicate data sets not a whole number: $replicates" unless $replicates =~ /^\d+$/;

open my $log, '>:encoding(UTF-8)', 'correctMS.log' or die "Can't write correctMS.log: $!\n";
print $log "Read from config.txt:\n", map({ "  $_\n" } @read), @problems ? ("Problems:\n", map { "  $_\n" } @problems) : "No problems found.\n";
close $log;
print map { "$_\n" } @problems;
