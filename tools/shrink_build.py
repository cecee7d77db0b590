#!/usr/bin/env python3
# Recomputes a project's "Does not compile yet" list: builds, moves files with errors (and the other piece files of
# their class) onto the list, until the project builds. Usage: tools/shrink_build.py path/to/X.vbproj [--keep]
import re, subprocess, sys, os
proj = os.path.abspath(sys.argv[1]); d = os.path.dirname(proj)
MARK = "<!-- Does not compile yet"
src = open(proj).read()
i = src.index(MARK); j = src.index("<ItemGroup>", i); k = src.index("</ItemGroup>", j)
keep = "--keep" in sys.argv
cur = set(re.findall(r'Compile Remove="([^"]+)"', src[j:k])) if keep else set()
def write(out):
    items = "".join(f'\n    <Compile Remove="{f}" />' for f in sorted(out, key=str.lower))
    open(proj, "w").write(src[:j] + "<ItemGroup>" + items + "\n  " + src[k:])
def group(f):
    b = os.path.basename(f).split(".")[0].lower(); return (os.path.dirname(f).lower(), b)
allf = [os.path.relpath(os.path.join(r, n), d) for r, _, fs in os.walk(d) for n in fs if n.endswith(".vb") and "/obj" not in r and "/bin" not in r]
out = set(cur)
for it in range(15):
    write(out)
    p = subprocess.run(["dotnet", "build", proj, "-v", "q", "-nologo"], capture_output=True, text=True)
    errs = set()
    other = []
    for line in p.stdout.splitlines():
        m = re.search(r"^(.*?)\(\d+,\d+\): error", line)
        if m:
            f = m.group(1).strip()
            if f.startswith(d + "/"): errs.add(os.path.relpath(f, d))
            else: other.append(line)
        elif ": error" in line: other.append(line)
    if not errs:
        if other: print("errors outside this project:\n" + "\n".join(sorted(set(other))[:20]))
        break
    gs = {group(f) for f in errs}
    new = {f for f in allf if group(f) in gs}
    out |= new
    print(f"iter {it}: +{len(new - cur)} files, {len(out)} out")
write(out)
print(f"{len(out)} files on the list, of {len(allf)}")
