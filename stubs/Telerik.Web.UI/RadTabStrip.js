// Stand-in for the tab strip's browser side: selects a tab, shows its page view and keeps the index for the postback.
function RadTabStrip_select(stripId, multiPageId, index) {
    var tabs = document.getElementById(stripId).getElementsByTagName('li');
    var views = document.getElementById(multiPageId).children;
    for (var i = 0; i < tabs.length; i++) {
        tabs[i].className = i == index ? 'rtsLI rtsSelected' : 'rtsLI';
        views[i].style.display = i == index ? '' : 'none';
    }
    document.getElementById(stripId + '_SelectedIndex').value = index;
    return false;
}
