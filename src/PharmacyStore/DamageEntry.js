// The Damage Entry's page script. The head sets StoreCounter, InveDecimal (rate decimals) and ADecimal (amount decimals).
// Handlers hang on the document, so that they still work after each async postback has replaced the controls.
// Repeater footer controls are found by the end of their IDs (rptDamageEntry_ctl01_txtFooterQty here).

function footer(name) {
    return $('[id$=_' + name + ']').filter('[id^=rptDamageEntry_]');
}

function ShowError(kind, message) {
    $(function () {
        var box = $('#divShowError');
        if (!box.length) {
            box = $('<div id="divShowError" title="Close"></div>').appendTo('body').click(function () { box.hide(); });
        }
        var colors = { Info: '#2e7d32', Warning: '#b26a00', Error: '#c62828' };
        box.text(message).attr('class', 'ShowError ' + kind).css({
            position: 'fixed', top: '10px', left: '30%', width: '40%', padding: '10px', 'z-index': 1000,
            color: '#fff', 'text-align': 'center', cursor: 'pointer', background: colors[kind] || colors.Error
        }).show();
    });
}

function CalculateAmount(box) {
    var qty = parseFloat(footer('txtFooterQty').val()) || 0;
    var rate = parseFloat(footer('txtFooterRate').val()) || 0;
    footer('txtFooterAmt').val((qty * rate).toFixed(ADecimal));
}

function SetDecimal(box) {
    var decimals = /txtFooterQty$/.test(box.id) ? parseInt($('#hdnQtyDecimal').val(), 10) || 0 : InveDecimal;
    if (box.value !== '' && !isNaN(box.value)) {
        box.value = parseFloat(box.value).toFixed(decimals);
    }
}

// Lets a key through when the box's text stays digits with at most one point and no more decimals than allowed.
function validateFloatKeyPress(box, evt, decimals) {
    var code = evt.which || evt.keyCode;
    if (code < 32 || evt.ctrlKey || evt.altKey) {
        return true;
    }
    var text = box.value.substring(0, box.selectionStart) + String.fromCharCode(code) + box.value.substring(box.selectionEnd);
    var places = parseInt(decimals, 10) || 0;
    return new RegExp(places > 0 ? '^\\d*(\\.\\d{0,' + places + '})?$' : '^\\d*$').test(text);
}

function numOnly(evt) {
    return validateFloatKeyPress(evt.target || evt.srcElement, evt, 20);
}

function NumbersOnly(evt) {
    return numOnly(evt);
}

// A date chooser beside the box; the chosen date goes into the box as dd/MM/yyyy.
function NewCal(id, format) {
    var box = $('#' + id);
    var parts = box.val().split('/');
    var picker = $('<input type="date" />').insertAfter(box);
    if (parts.length === 3) {
        picker.val(parts[2] + '-' + parts[1] + '-' + parts[0]);
    }
    picker.focus().on('change', function () {
        var day = this.value.split('-');
        if (day.length === 3) {
            box.val(day[2] + '/' + day[1] + '/' + day[0]);
        }
        picker.remove();
    }).on('blur', function () {
        setTimeout(function () { picker.remove(); }, 300);
    });
}

function HidedivDictionary() {
    $('#divDictionary').hide();
}

// Pages the view list's rows, ten to a page.
function setPageNation() {
    var rows = $('#DivView tr[data-slno]'), size = 10;
    $('#divPager').remove();
    if (rows.length <= size) {
        return;
    }
    var pager = $('<div id="divPager" style="text-align: center; padding: 5px;"></div>').insertAfter(rows.closest('table'));
    for (var page = 0; page * size < rows.length; page++) {
        $('<a href="#" style="margin: 0 4px;"></a>').text(page + 1).attr('data-page', page).appendTo(pager);
    }
    pager.on('click', 'a', function (e) {
        e.preventDefault();
        var first = $(this).attr('data-page') * size;
        rows.hide().slice(first, first + size).show();
    });
    rows.hide().slice(0, size).show();
}

// The item lookup ("Dictionary"): the store's batches in stock whose item holds the typed word.
var DictionaryFields = {
    txtFooterItemDesc: 'ITC_DESC', hidFooterItemCode: 'IT_CODE', txtFooterBatchName: 'ITC_BATCHNO', hidFooterBatchCode: 'ITC_BATCHNO',
    txtFooterExpDate: 'ITD_EXPDATE', cmbFooterType: 'ITC_PURTYPE', hidfooterpurtype: 'ITC_PURTYPE', txtFooterRate: 'ITN_PRATE',
    hidfooterprate: 'ITN_PRATE', hidfooterdocno: 'ITC_DOCNO', hidfooterdoctype: 'ITC_DOCTYPE', hidfooterdocdt: 'ITD_DOCDT',
    hidfooteritcslno: 'ITC_SLNO', hidfooterbatchqty: 'ITN_QTY', hidfootermrprate: 'ITN_MRP', hidfootermrptype: 'ITC_MRPTYPE',
    hidfooterorigmrp: 'ITN_ORIGINALMRP', hidfooteritnstrip: 'ITN_STRIP', hidfooteritnbox: 'ITN_PACK', hidfootersucode: 'SU_CODE',
    hidfootertxcode: 'TX_CODE', hidfootsalper: 'TXN_SALPER'
};

function LoadDictionary(box) {
    var sCurWord = box.value, RequestUrl;
    $(box).data('word', sCurWord);
    switch (box.id.replace(/_ctl\d+_/, '_')) {
        case "rptDamageEntry_txtFooterItemDesc":
            RequestUrl = "PharmacyStoreAjaxRequest.aspx?ReqType=PS_DamageItem&Word=" + escape(sCurWord.toUpperCase()) + "&stcode=" + StoreCounter + "&Inde=undefined&from=Damage&InvDeci=" + InveDecimal;
            break;
    }
    $.getJSON(RequestUrl, function (batches) {
        var list = $('#divDictionary');
        if (!list.length) {
            list = $('<div id="divDictionary" style="position: absolute; z-index: 900; background: #fff; border: 1px solid #888; max-height: 300px; overflow-y: auto;"></div>').appendTo('body');
        }
        var table = $('<table class="Grid"><tr class="HeaderStyle"><td>Item</td><td>Batch</td><td>Exp. Date</td><td>Stock</td><td>Rate</td></tr></table>');
        $.each(batches, function (i, batch) {
            $('<tr class="DictionaryRow" style="cursor: pointer;"></tr>').data('batch', batch).appendTo(table).append(
                $('<td></td>').text(batch.ITC_DESC), $('<td></td>').text(batch.ITC_BATCHNO), $('<td></td>').text(batch.ITD_EXPDATE),
                $('<td></td>').text(batch.ITN_QTY), $('<td></td>').text(batch.ITN_PRATE));
        });
        if (!batches.length) {
            table.append('<tr><td colspan="5">No item in stock</td></tr>');
        }
        var offset = $(box).offset();
        list.empty().append(table).css({ top: offset.top + $(box).outerHeight(), left: offset.left }).show();
    });
}

function PickBatch(batch) {
    HidedivDictionary();
    $.each(DictionaryFields, function (name, column) {
        footer(name).val(batch[column]);
    });
    CalculateAmount();
    $.ajax({
        type: 'POST', url: 'DamageEntry.aspx/Fillcategory', data: JSON.stringify({ itemcode: batch.IT_CODE }),
        contentType: 'application/json; charset=utf-8', dataType: 'json'
    }).done(function (result) {
        var item = result.d[0];
        if (item) {
            footer('txtFooterCategory').val(item.MCC_ALIAS);
            footer('hidFooterCatCode').val(item.MC_CODE);
            footer('hidfooterstockable').val(item.MCC_STOCKABLE);
            footer('hidfooterbatchrqd').val(item.MCC_BATCHRQD);
        }
        footer('txtFooterQty').focus();
    });
}

function OpenItemLookup() {
    var box = footer('txtFooterItemDesc');
    if (box.length) {
        box.focus();
        LoadDictionary(box[0]);
    }
}

var saveChecked = false;

$(document).on('keyup', '[id$=_txtFooterItemDesc]', function (e) {
    if (e.which === 27) {
        HidedivDictionary();
    } else if (this.value !== $(this).data('word')) {
        if (this.value === '') {
            $(this).data('word', '');
            HidedivDictionary();
        } else {
            LoadDictionary(this);
        }
    }
}).on('click', '#divDictionary tr.DictionaryRow', function () {
    PickBatch($(this).data('batch'));
}).on('click', '#DivItemWiseSearch', OpenItemLookup
).on('click', '#DivView tr[data-slno]', function () {
    // The row's data-slno carries a leading space.
    $('#hidviewslno').val($.trim($(this).attr('data-slno')));
    $('#btndisphidden').click();
}).on('click', '#btnEntryCancel', function () {
    $('#txtremarks').val('');
    $('#divremarks, #divcancel').show();
    if (!$('#btnCancelYes').length) {
        $('#divcancel').append(' <input type="button" id="btnCancelYes" value="Yes" /> <input type="button" id="btnCancelNo" value="No" />');
    }
}).on('click', '#btnCancelYes', function () {
    var reason = $.trim($('#txtremarks').val());
    if (reason === '') {
        ShowError('Warning', 'Enter the reason');
        return;
    }
    $('#hdnremark').val(reason);
    $('#divremarks, #divcancel').hide();
    $('#btndelete').click();
}).on('click', '#btnCancelNo', function () {
    $('#divremarks, #divcancel').hide();
}).on('click', '#btSave', function (e) {
    // The save goes on only when the month of the entry's date is open.
    if (saveChecked) {
        saveChecked = false;
        return;
    }
    e.preventDefault();
    $.ajax({
        type: 'POST', url: 'DamageEntry.aspx/CheckMonthlyProcessexists', data: JSON.stringify({ paramData: $('#Datelbl').val() }),
        contentType: 'application/json; charset=utf-8', dataType: 'json'
    }).done(function (result) {
        if (result.d === 0) {
            saveChecked = true;
            $('#btSave').click();
        } else if (result.d === 1) {
            ShowError('Warning', 'Monthly process is done for this month, the entry cannot be saved');
        } else if (result.d === 2) {
            ShowError('Warning', 'Invalid date');
        } else {
            ShowError('Error', 'Unable to check the monthly process');
        }
    });
}).on('click', '#btnPrint', function (e) {
    e.preventDefault();
    window.print();
}).on('keydown', function (e) {
    // F4 opens the item lookup; Alt and the letter of a button's caption press that button.
    if (e.which === 115) {
        e.preventDefault();
        OpenItemLookup();
        return;
    }
    var buttons = { S: '#btSave', H: '#btnView', P: '#btnPrint', L: '#btnEntryCancel', O: '#BtnCancel, #btncancelview1', R: '#btnSearch', C: '#btnClear' };
    var button = e.altKey && buttons[String.fromCharCode(e.which)];
    if (button) {
        e.preventDefault();
        $(button).filter(':visible').first().click();
    }
});
