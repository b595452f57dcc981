// Lays out the choice lists of the printed exam page: a list whose choices all fit on one line
// together gets class "row", one whose widest choice fits half the line gets class "half".
function printmode() {
    var lists = document.querySelectorAll("ol.none");
    for (var i = 0; i < lists.length; i++) {
        var items = lists[i].children;
        var widest = 0;
        for (var j = 0; j < items.length; j++) {
            var range = document.createRange();
            range.selectNodeContents(items[j]);
            widest = Math.max(widest, range.getBoundingClientRect().width);
        }
        var line = lists[i].clientWidth * 0.9;
        if (widest * items.length < line) {
            lists[i].className += " row";
        } else if (widest * 2 < line) {
            lists[i].className += " half";
        }
    }
}
