// Stand-in for the PasswordStrength extender's browser side. Each part of the weightings
// ("length;numeric;casing;symbol", totalling 100) weighs how far the password meets its rules; the
// sum spreads over the levels of the descriptions and styles. The help label says what it still lacks.
function PasswordStrength_init(s) {
    var box = document.getElementById(s.target), help = document.getElementById(s.helpLabel);
    var indicator = document.createElement('span');
    indicator.style.position = 'absolute';
    box.parentNode.insertBefore(indicator, box.nextSibling);
    function count(re) { return (box.value.match(re) || []).length; }
    function part(have, need) { return Math.min(have / Math.max(need, 1), 1); }
    function update() {
        var lower = count(/[a-z]/g), upper = count(/[A-Z]/g), numeric = count(/[0-9]/g);
        var symbol = count(/[^a-zA-Z0-9]/g), length = box.value.length;
        var w = s.weightings.split(';');
        var score = w[0] * part(length, s.preferredLength) + w[1] * part(numeric, s.minimumNumeric) +
            w[2] * (part(lower, s.minimumLowerCase) + part(upper, s.minimumUpperCase)) / 2 + w[3] * part(symbol, s.minimumSymbol);
        var level = Math.min(Math.floor(score * s.styles.length / 100), s.styles.length - 1);
        var lacks = [];
        function lack(have, need, what) { if (have < need) lacks.push((need - have) + ' more ' + what); }
        lack(length, s.preferredLength, 'characters');
        lack(numeric, s.minimumNumeric, 'numeric characters');
        lack(symbol, s.minimumSymbol, 'symbol characters');
        lack(lower, s.minimumLowerCase, 'lower case characters');
        lack(upper, s.minimumUpperCase, 'upper case characters');
        if (s.requiresUpperAndLowerCase && (lower == 0 || upper == 0)) lacks.push('both upper and lower case characters');
        help.innerHTML = lacks.length ? 'Password needs ' + lacks.join(', ') : '';
        indicator.style.display = length ? '' : 'none';
        indicator.className = s.styles[level];
        indicator.textContent = s.prefixText + s.descriptions[level];
        if (!length) return;
        // DisplayPosition BelowRight: under the box, at its right edge.
        var area = indicator.offsetParent.getBoundingClientRect(), at = box.getBoundingClientRect();
        indicator.style.left = (at.right - area.left) + 'px';
        indicator.style.top = (at.bottom - area.top) + 'px';
    }
    box.addEventListener('input', update);
    update();
}
